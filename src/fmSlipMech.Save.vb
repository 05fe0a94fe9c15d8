' Validates and saves a slip (a header plus item rows in the fGrid grid), deletes it, and keeps
' the grid's totals and cursor in order. InputDataOK is the gate that checks the client and item
' rows. SaveSlip builds an insert or update query, runs it through RunQryInsert, and may print the
' slip afterwards. It passes the slip date and code to PrtSlip through the shared SendValue1 and
' SendValue2 fields. The grid handlers recompute each row and the footer totals after every cell
' change, and they steer the cursor past locked columns.
Imports C1.Win.C1FlexGrid


Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

    Private Function InputDataOK() As Boolean
        Dim returnValue As Boolean = True
        Dim i As Integer
        Dim bb As Boolean

        ' The function returns False on every early Exit Function and only reaches True after all
        ' checks pass. Row 0 is treated as the header, which is why the loops start at 1.
        InputDataOK = False
        bb = False

        lblClientCode.Text = Trim(lblClientCode.Text)
        txtSlipMemo1.Text = Trim(txtSlipMemo1.Text)

        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Exit Function
        End If

        Try
            ' A grid with exactly two rows whose row 1 has no item code means no item was entered.
            ' Any exception raised by this check is swallowed, and validation carries on to the
            ' row loop.
            If fGrid.Rows.Count = 2 And IsNothing(fGrid(1, "품목코드")) Then
                returnValue = False
                MessageBox.Show("거래내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception

        End Try

        For i = 1 To fGrid.Rows.Count - 1
            ' A row without an item code may only be blank, so a nonzero 소계 is rejected. A row
            ' with an item code must have 수량 filled in, where 0 counts as filled. Zero-amount rows
            ' only raise a flag here, so the user is asked about them once after the loop.
            If IsNothing(fGrid(i, "품목코드")) Then
                If fGrid(i, "소계") <> 0 Then
                    returnValue = False
                    MessageBox.Show("거래내역이 없습니다. 품목을 선택하세요." & vbCrLf & vbCrLf & _
                                    "품목을 선택하지 않고 금액만 처리 할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                If IsNothing(fGrid(i, "수량")) Then
                    returnValue = False
                    MessageBox.Show("수량이 지정되지 않았습니다." & vbCrLf & vbCrLf & _
                                    "품목 수량을 입력 하세요." & _
                                    "수량이 없으면 0을 입력하세요", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                If fGrid(i, "소계") = 0 Then bb = True
            End If

        Next

        If bb = True Then
            '금액이 0원이 항목이 있는경우
            If MessageBox.Show("금액이 0원이 항목이 있습니다." & vbCrLf & vbCrLf & _
                                "비용발생 없이 품목의 입/출고가 발생합니다." & vbCrLf & vbCrLf & _
                                "계속 하시겠습니까?", "내역 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then

                returnValue = False
                Exit Function

            End If
        End If

        InputDataOK = True

    End Function
    Private Function DeleteSlip() As Boolean
        Dim qry As String
        Dim ret As Integer

        DeleteSlip = False
        qry = ""

        qry = MakeSqlDelete()
        Debug.Print(qry)

        Try
            ' Only a return of 0 counts as success. A return of -1 ends silently with False, and
            ' any other value shows a stop message.
            ret = RunQryInsert(qry)

            If ret = -1 Then
                '오류발생
            ElseIf ret = 0 Then
                DeleteSlip = True
            Else
                '수행된 행이 없음.
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        Dim qry As String
        Dim dataCount As Integer
        Dim ret As Integer

        SaveSlip = False
        dataCount = 1
        qry = ""

        Select Case st
            Case EnumSaveType.TypeNewSave
                ' The query is built before the update confirmation. Cancelling that confirmation
                ' returns False without running the query.
                qry = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                qry = MakeSqlUpdate()
        End Select

        Debug.Print(qry)

        If st = EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" & vbCrLf & vbCrLf & _
                                "수정사항은 복구되지 않습니다.", "업데이트 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then Exit Function
        End If

        Try
            ret = RunQryInsert(qry)

            If ret = -1 Then
                '오류발생
            ElseIf ret = 0 Then
                SaveSlip = True

                Debug.Print(ReciveValue1)

                '전표 자동인쇄 추가
                '세팅되지 않았으면 자동인쇄 하지 않는다.
                If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0") = "0" Then
                    Exit Function
                End If

                '요약메뉴에서 저장 후 인쇄버튼 클릭시 전표인쇄
                If lblSlipCode.Text <> "" Then
                    SendValue1 = dtSlipDate.Value.ToShortDateString()
                    SendValue2 = lblSlipCode.Text
                Else
                    SendValue1 = dtSlipDate.Value.ToShortDateString()
                    SendValue2 = ReciveValue1
                End If

                If chkAutoPrint.Checked = True Then
                    Call PrtSlip()
                End If

                ' The send fields are cleared after printing so that stale values do not reach a
                ' later print.
                SendValue1 = ""
                SendValue2 = ""

            Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function

    Private Sub fGrid_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange

        '그리드내 컬럼 이동시 읽기 전용이면 다음 쓰기 가능한 셀로 이동
        If e.NewRange.c1 > e.OldRange.c1 Then
            ' Moving right onto a read-only column pushes the cursor one more column right. Moving
            ' left also skips hidden columns and pushes the cursor one column left.
            If Not fGrid.Cols(e.NewRange.c1).AllowEditing Then
                fGrid.Col = e.NewRange.c1 + 1
            End If
        ElseIf e.NewRange.c1 < e.OldRange.c1 Then
            If Not fGrid.Cols(e.NewRange.c1).AllowEditing Or Not fGrid.Cols(e.NewRange.c1).Visible Then
                fGrid.Col = e.NewRange.c1 - 1
            End If
        Else

        End If

    End Sub

    Private Sub fGrid_CellChanged(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        Try
            ' Errors from the row calculation are ignored, so the footer totals below are
            ' refreshed anyway.
            Call CalcGridRow(e.Row)
        Catch ex As Exception
        End Try

        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
        ' The grand total is the 소계 sum times 1.1, and the tax is the difference. For example, a
        ' sum of 10000 gives a grand total of 11000 and a tax of 1000.
        c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
        c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value
    End Sub

    '수정시작시 수정전 값 확인
    Private Sub fGrid_StartEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        ' The pre-edit value is kept in the form-level StartEditValue. The debug print sits inside
        ' Try because the cell value may be Nothing.
        StartEditValue = fGrid.GetData(e.Row, e.Col)

        '수정전 값 확인
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub txtClientName_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress, dtSlipDate.KeyPress, txtProductionRequest.KeyPress
        ' Enter moves focus to the next tab stop instead of being typed. After
        ' txtProductionRequest, the grid cursor is placed on the 품명 column.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            If CType(sender, Control).Name = "txtProductionRequest" Then
                fGrid.Col = fGrid.Cols("품명").Index
            End If

        End If
    End Sub

End Class
