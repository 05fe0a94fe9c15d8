' Windows form for entering, browsing, editing and deleting cash-out slips: a header (client,
' memo, date) plus detail rows in fGrid, each holding a money kind and an amount. The date picker
' drives fGridDayList, which a table adapter fills with that day's slips. Picking a list row
' reloads the header from the list and the detail rows through a SQL SELECT. Saving runs
' InputDataOK, then SaveSlip sends one batch built by MakeSqlNew or MakeSqlUpdate through
' RunQryInsert, and deleting sends MakeSqlDelete the same way; client lookup goes through a modal
' search form using the shared SendValue1, ReciveValue1 and ReciveValue2 variables.
Imports C1.Win
Imports C1.Win.C1FlexGrid

Public Class fmSlipMoneyOut


#Region "전역변수 선언"
    ''' <summary>
    ''' Value a field had when focus or editing began. The grid's StartEdit and the client and memo
    ''' text box handlers all write it, and the handlers compare it with the current text to skip
    ''' work when nothing changed. Only one value is kept, so it reflects whichever control was
    ''' entered last.
    ''' </summary>
    Private StartEditValue As String = ""
    Private DayListHeightIsBig As Boolean = False   ' 달력 아래 일리스트 큰상태 유무
    Private DayListHeight As Integer                ' 달력 아래 일리스트 크기 조절 
#End Region


#Region "전표확인"
    ''' <summary>
    ''' Returns True only when every check passes. Each failing check shows its own message and
    ''' leaves at once, so only the first problem found is reported. The client code must be set,
    ''' the grid must hold at least one detail, each row must have both kind and amount or neither
    ''' with a nonzero amount, and the recomputed slip total must not be 0. Each row check sits in
    ''' its own Try with an empty Catch, so an exception while reading a cell skips that check
    ''' instead of stopping validation.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        InputDataOK = False
        Dim loop_k As Integer
        Dim InputDataCheck As Boolean = True
        Dim InputDetailHangmok As Boolean = False

        ' A client code made only of spaces counts as no client once it is trimmed here.
        lblClientCode.Text = Trim(lblClientCode.Text)
        txtSlipMemo1.Text = Trim(txtSlipMemo1.Text)

        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Exit Function
        End If


        '# 내역이 하나도 없는 경우
        Try
            ' SlipInit leaves the header row plus exactly one blank data row, so a count of 2 with
            ' no kind in row 1 means no detail was entered.
            If (fGrid.Rows.Count = 2) And IsNothing(fGrid.Item(1, "금종명")) Then
                InputDataCheck = False
                MessageBox.Show("거래내역이 없습니다. 최소 한건 이상의 거래내역을 입력하세요." & vbCrLf & vbCrLf & "내역을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception
        End Try

        ' Row 0 is the header, so data rows start at 1. The trailing blank row left by
        ' ReloadSlipDetail and by Enter navigation has neither kind nor amount, so it passes all
        ' three checks below.
        For loop_k = 1 To fGrid.Rows.Count - 1
            '# 금종만 입력하고 금액을 입력하지 않았을 경우
            Try
                If (Not IsNothing(fGrid.Item(loop_k, "금종명"))) And IsNothing(fGrid.Item(loop_k, "출금액")) Then
                    InputDataCheck = False
                    MessageBox.Show("금종만 입력하실 수 없습니다. 금액을 입력하세요." & vbCrLf & vbCrLf & "금액을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Catch ex As Exception
            End Try

            '# 금액을 0 원을 입력
            Try
                ' A row with a kind and an amount of 0 is refused here; a row with a kind and an
                ' empty amount was already caught by the check above.
                If (Not IsNothing(fGrid.Item(loop_k, "금종명"))) And (fGrid(loop_k, "출금액") = 0) Then
                    InputDataCheck = False
                    MessageBox.Show("0원을 입력하실 수 없습니다. 금액을 입력하세요." & vbCrLf & vbCrLf & "전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Catch ex As Exception
            End Try


            '# 금액만 입력하고 금종을 입력하지 않았을 경우
            Try
                ' Catches an amount typed on a row whose kind was never chosen. MakeSqlNew and
                ' MakeSqlUpdate skip rows without a kind, so such an amount would otherwise be
                ' left out of the save without notice.
                If IsNothing(fGrid.Item(loop_k, "금종명")) And (Not IsNothing(fGrid.Item(loop_k, "출금액"))) Then
                    InputDataCheck = False
                    MessageBox.Show("금액만 입력하실 수 없습니다." & vbCrLf & vbCrLf & "금종을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Catch ex As Exception
            End Try

        Next

        '# 전표총액 확인하여 0이면 등록 불허
        c1lblSlipTotal.Value = modGlobalFunction.CalcColSum(fGrid, fGrid.Cols("출금액").Index)

        ' Rows that are each nonzero can still cancel out: amounts of 5000 and -5000 pass every
        ' row check but sum to 0, and that slip is refused here.
        If c1lblSlipTotal.Value = 0 Then
            InputDataCheck = False
            MessageBox.Show("* 전표 총액이 0원입니다. 0원을 출금하실 수 없습니다.", "금액 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If


        '# 바른구조 전표
        InputDataOK = True

    End Function
#End Region

#Region "전표삭제"
    ''' <summary>
    ''' Runs the batch from MakeSqlDelete, which removes each detail row of the slip in lblSlipCode
    ''' and then its header. Returns True only when RunQryInsert returns 0. A result of -1 returns
    ''' False with no message here, and any other value shows a generic stop message.
    ''' btnDelete_Click shows its own failure message for every False result.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        DeleteSlip = False


        '################################################################################################
        '#                   전표번호가 같은 모든 출금디테일 데이터 삭제를 한다.                        #
        '#                   트리거에 의해 거래처 회사 미지급 금액이 변경된다.                         #
        '################################################################################################

        Dim strSQL As String = ""
        Dim retval As Integer

        strSQL = MakeSqlDelete()

        Debug.Print(strSQL)

        Try
            retval = RunQryInsert(strSQL)
            Select Case retval
                Case -1
                Case 0
                    DeleteSlip = True
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Function
        End Try

    End Function
#End Region

#Region "전표저장"
    ''' <summary>
    ''' Builds the SQL for the requested save type before asking anything. For an update only, it
    ''' then asks for confirmation with Cancel as the default button, and choosing Cancel returns
    ''' False before the database is touched; a new save needs no confirmation. The result follows
    ''' the same return-code rule as DeleteSlip: 0 is success, -1 fails quietly, and anything else
    ''' shows a stop message.
    ''' </summary>
    Private Function SaveSlip(ByVal st As modVar.EnumSaveType) As Boolean
        SaveSlip = False
        Dim k As Integer = 1
        Dim strSQL As String = ""
        Dim retval As Integer

        Select Case st
            Case EnumSaveType.TypeNewSave
                strSQL = MakeSqlNew()

                '# 이전에 저장된 전표를 다시 저장. UPDATE 쿼리 실행
            Case EnumSaveType.TypeUpdateSave
                strSQL = MakeSqlUpdate()

        End Select


        Debug.Print(strSQL)


        If st = EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" + vbCrLf + vbCrLf + "수정사항은 복구되지 않습니다.", "업데이트 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Function
            End If
        End If

        Try

            retval = RunQryInsert(strSQL)

            Select Case retval
                Case -1
                Case 0
                    SaveSlip = True

                    Debug.Print(ReciveValue1)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Function
        End Try

    End Function
#End Region


#Region "전표 작성관련 이벤트"

    ''' <summary>
    ''' Each cell change recomputes the slip total from the whole amount column, so the total label
    ''' keeps up with edits, loaded rows and deletions. If no client code is set, the user is sent
    ''' back to the client box and the total is not recomputed. ReloadSlipData fills the header, and
    ''' with it lblClientCode, before any detail cells are written.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged

        If lblClientCode.Text.Trim = "" Then
            txtClientName.Focus()
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        Try
            CalcGridRow(e.Row)
        Catch ex As Exception
        End Try

        '# 전표총액 합산
        c1lblSlipTotal.Value = modGlobalFunction.CalcColSum(fGrid, fGrid.Cols("출금액").Index)

    End Sub

    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        '######################################################################################
        '# 용도 : 편집모드 시작시 이전값을 메모리 변수에 보관한다.
        '######################################################################################
        '# EDIT START 이벤트는 F2나 클릭 EDITMODE.VB6 처럼 작동된다
        '######################################################################################

        ' 이번 편집전의 데이타 저장.
        StartEditValue = If(IsDBNull(fGrid.GetData(e.Row, e.Col)), "", CStr(fGrid.GetData(e.Row, e.Col)))

        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, txtSlipMemo1.GotFocus
        '######################################################################################
        '# 용도 : 텍스트박스에 포커스가 들어왔을때 싱싱한 배경색으로 바꿔준다...
        '######################################################################################
        '# 해당 텍스트박스의 BackColor가 White(크고 밝은)가 아닌경우가 적당할듯...
        '######################################################################################
        modGlobalFunction.txtBoxGotFocusColor(sender, e)

    End Sub

    ''' <summary>
    ''' Enter in the client box or the date picker acts like Tab: the key is marked handled and
    ''' focus moves to the next control in tab order. After the client box, the grid cursor is also
    ''' put on row 1 in the kind column, so typing starts on the first detail row.
    ''' </summary>
    Private Sub txtClientName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtClientName.KeyPress, dtSlipDate.KeyPress
        If e.KeyChar = Chr(13) Then

            e.Handled = True

            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            Select Case CType(sender, Control).Name
                Case "dtSlipDate"

                Case "txtClientName"
                    fGrid.Row = 1
                    fGrid.Col = fGrid.Cols("금종명").Index

                Case "cboLogis"

                Case "txtProductionRequest"

            End Select

        End If

    End Sub


    ''' <summary>
    ''' Outside edit mode, Enter advances one column. Moving past the last column makes the grid
    ''' throw IndexOutOfRangeException, and the Catch below uses that to wrap to the next row.
    ''' Delete removes the selected row or block after confirmation, and any other key switches
    ''' editing on.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown

        Debug.Print("fGrid_KeyDown")

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Try
                    ' When this move goes past the last column, the Catch decides where the cursor
                    ' goes: back to the kind column of the same row if that row lacks a kind or an
                    ' amount, otherwise to the kind column of the next row.
                    fGrid.Col += 1
                Catch ex As System.IndexOutOfRangeException

                    '# 칼럼이 비어 있거나 , 금액이 비어 있을 경우 이동 후 종료, 종료시에 다시 금종로 이동
                    If (IsNothing(fGrid.Item(fGrid.Row, "금종명"))) Or (IsNothing(fGrid.Item(fGrid.Row, "출금액"))) Then
                        fGrid.Col = fGrid.Cols("금종명").Index
                        Exit Sub
                    End If

                    Try
                        ' Stepping below the last row throws as well. A new row is then added,
                        ' selected and the row numbers refreshed, so Enter on a complete last row
                        ' grows the grid by one row.
                        fGrid.Row += 1
                    Catch ex2 As System.IndexOutOfRangeException
                        fGrid.Rows.Add()
                        fGrid.Row = fGrid.Rows.Count - 1
                        modGlobalFunction.GridNumbering(fGrid)
                    End Try

                    fGrid.Col = fGrid.Cols("금종명").Index

                Catch ex As Exception
                End Try

            Case Keys.Delete
                ' 현재 선택된 줄을 삭제...
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                    ' When the selection is a single row, the cursor row is removed; otherwise the
                    ' whole selected block goes. The count passed is r2 - r1 + 1, so selecting
                    ' rows 2 to 4 removes 3 rows starting at row 2.
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        '# 단일행
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        '# 영역삭제
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If

                    ' If every data row was removed, only the header is left. The count is put
                    ' back to 2 and the new row is set up by InitSlipGridRow, restoring the
                    ' one-blank-row state that InputDataOK and the Enter handling expect.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        modFormFunction.InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If

                    '# 이렇게 해야 넘버링이 깨지지 않는다.
                    modGlobalFunction.GridNumbering(fGrid)
                    e.Handled = True
                    fGrid.Col = fGrid.Cols("금종명").Index

                    '# 전표총액 합산
                    c1lblSlipTotal.Value = modGlobalFunction.CalcColSum(fGrid, fGrid.Cols("출금액").Index)

                End If

            Case Else

                fGrid.AllowEditing = True
        End Select

    End Sub

    ''' <summary>
    ''' Handles Enter while a cell is being edited, and only in the last column. On the last row it
    ''' adds a row, renumbers the rows and scrolls the new row to the top; on an earlier row it
    ''' moves down one row. Either way the cursor lands on the kind column. In other columns Enter
    ''' is left to the grid's own handling.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit

        Debug.Print("fGrid_KeyDownEdit")
        '##########################################################
        ' 에디트중의 엔터는 아래로 이동
        '##########################################################

        '# 마지막줄 마지막칸에서 아래로 인식하지 않는 문제 해결
        '################################################################

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return

                If (fGrid.Row = (fGrid.Rows.Count - 1)) And (fGrid.Col = (fGrid.Cols.Count - 1)) Then
                    '# 행을 더한다.
                    fGrid.Rows.Add()
                    fGrid.Row = fGrid.Rows.Count - 1
                    modGlobalFunction.GridNumbering(fGrid)

                    ' Making the current row the top row keeps the row being entered in view as
                    ' the grid grows.
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("금종명").Index

                ElseIf ((fGrid.Row < (fGrid.Rows.Count - 1)) And (fGrid.Col = (fGrid.Cols.Count - 1))) Then
                    fGrid.Row += 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("금종명").Index
                Else

                End If
        End Select

    End Sub

    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit

        Debug.Print("fGrid_ValidateEdit")

    End Sub

    Private Sub CalcGridRow(ByVal r As Integer)

        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Records the text on entry so LostFocus and Validating can tell whether the user changed it.
    ''' For a loaded slip, this is the name read from the day list.
    ''' </summary>
    Private Sub txtClientName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.Enter, txtSlipMemo1.Enter
        '######################################################################################
        '# 용도 : 입력값이 변경되었는지 확인하기 위하여 디비에서 불러온 data를 보관
        '######################################################################################
        StartEditValue = CType(sender, TextBox).Text.ToString
    End Sub

    ''' <summary>
    ''' For the client box, a changed, non-empty name opens the client search dialog with the typed
    ''' text passed in SendValue1. An empty ReciveValue1 means nothing was picked, and the previous
    ''' name is put back. Otherwise the name comes from ReciveValue2 and the code from ReciveValue1.
    ''' Clearing the name resets the whole slip. For the memo box, only the comparison is made.
    ''' </summary>
    Private Sub txtClientName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, txtSlipMemo1.LostFocus
        '######################################################################################
        '# 용도 : 텍스트박스에 포커스가 들어 나갔을때 배경색 바꿔준다...
        '######################################################################################
        '# 해당 텍스트박스의 ORIGINAL COLOR로 바꾸어 준다...
        '######################################################################################
        modGlobalFunction.txtBoxLostFocusColor(sender, e)

        Select Case CType(sender, TextBox).Name.ToString
            Case "txtClientName"
                '# 수정전과 변함 없으면 나가기
                If StartEditValue = txtClientName.Text.Trim Then
                    Exit Sub
                End If

                If txtClientName.Text.Trim = "" Then
                    '# 저장당시 자료전체 삭제가 원인... 종료시 전표 작성화면으로 간다...
                    SlipInit()
                    Exit Sub
                End If

                modGlobalFunction.InitReciveValue()
                Try
                    '# 폼출력 값 입력
                    SendValue1 = txtClientName.Text.Trim
                    fmSlipFindClientNorravia.ShowDialog()

                    If (ReciveValue1 = "") Then
                        txtClientName.Text = StartEditValue
                    Else
                        txtClientName.Text = ReciveValue2
                        lblClientCode.Text = ReciveValue1
                        ReloadMisuMiju(ReciveValue1)
                    End If

                Catch ex As Exception
                End Try
                ' Storing the final text here means that whichever of LostFocus and Validating
                ' runs second sees no change and does not open the dialog again.
                StartEditValue = txtClientName.Text.Trim

            Case "txtSlipMemo1"
                '# 수정전과 변함 없으면 나가기
                If StartEditValue = txtSlipMemo1.Text.Trim Then
                    Exit Sub

                End If

        End Select

    End Sub


    ''' <summary>
    ''' Public entry point called from outside the form and driven by the shared formSend variables.
    ''' A client key starts a new slip with that client preset and moves focus past the client box.
    ''' Otherwise, a slip number sets the slip's date, then finds and loads that slip from the day
    ''' list; with a sub key, it also puts the grid cursor on the matching detail row. All five
    ''' values are cleared at the end so the next call does not act on them again.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)


        '#########################################################################
        If formSendKey <> "" Then

            btnNew_Click(sender, e)

            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName

            txtClientName.Focus()
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        ElseIf formSendSlipNo <> "" Then

            '# 전표번호 넘어왔으면 그전표 출력
            dtSlipDate.Value = CDate(formSendSlipDate)
            ' Setting the date above raises ValueChanged, which refills fGridDayList for that day
            ' before the slip number is searched. FindRow starts at row 1 and asks for a
            ' case-sensitive, full match with wrap-around.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("출금전표번호").Index, True, True, True)
            ' The Click handler loads whichever day-list row is now current, so the header and
            ' details of the found slip are shown.
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            End If
        End If

        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""

    End Sub

#End Region

#Region "버튼 클릭 이벤트"

    ''' <summary>
    ''' Form-level shortcuts. F3 starts a new slip. F5 saves and F9 deletes only while the matching
    ''' button is enabled, so the keys obey the same locks as the buttons. F11 moves to the day list
    ''' and reloads its current row.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '######################################################################################
        '# 용도 : F5키에 핸드링 - 저장
        '######################################################################################
        '#
        '######################################################################################

        Dim EnterType
        Select Case e.KeyCode
            Case Keys.F11 And CInt(e.Control)          'Ctrl+F11

            Case Keys.F2

            Case Keys.F3

                btnNew_Click(sender, e)
            Case Keys.F5
                ' 저장버튼이 락되어 있는가
                If Not btnSave.Enabled Then Exit Sub

                EnterType = True
                btnSave_Click(sender, e)
                EnterType = False

            Case Keys.F9
                If Not btnDelete.Enabled Then Exit Sub
                EnterType = True
                btnDelete_Click(sender, e)
                EnterType = False
            Case Keys.F11

                fGridDayList.Focus()
                fGridDayList_Click(sender, e)

            Case Keys.F12

            Case Keys.Left And CInt(e.Alt)             '<--
                e.Handled = True
                fGridDayList.Focus()
                btnPrevDay_Click(sender, e)

            Case Keys.Right And CInt(e.Alt)            '-->
                e.Handled = True
                fGridDayList.Focus()
                btnNextDay_Click(sender, e)

            Case Keys.Up And CInt(e.Alt)               '^
                e.Handled = True
                fGridDayList.Focus()
                btnPrevMonth_Click(sender, e)

            Case Keys.Down And CInt(e.Alt)             'v
                e.Handled = True
                fGridDayList.Focus()
                btnNextMonth_Click(sender, e)

            Case Keys.Home And CInt(e.Alt)             'Home
                e.Handled = True
                fGridDayList.Focus()
                btnToDay_Click(sender, e)

            Case Else
        End Select

    End Sub


    ''' <summary>
    ''' Needs add permission. Clears the form to a blank slip and puts the cursor in the client box.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As System.EventArgs) Handles btnNew.Click
        '# 권한 체크
        If UserPermission.P_SLIP_출금_ADD Then
            SlipInit()
            txtClientName.Focus()

        Else
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the button first so any pending leave handling of a text box, such as the
    ''' client lookup, finishes before the data is checked. A slip code in lblSlipCode means a
    ''' loaded slip, which is saved as an update and needs modify permission. An empty code means a
    ''' new slip, which needs add permission.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click
        btnSave.Focus()
        If InputDataOK() = False Then Exit Sub

        '######################################################################################
        '# 현재 작성된 전표가 새로운건지 타당한지 에대한 검증
        '######################################################################################
        '######################################################################################
        If lblSlipCode.Text.Trim() <> "" Then
            '# 권한 체크
            If UserPermission.P_SLIP_출금_MOD Then

                If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                    ' After a successful save, the day list is refilled, which loads its first
                    ' slip, and SlipInit then clears the form so the next slip starts blank.
                    ReloadDailyLIst()
                    SlipInit()
                    txtClientName.Focus()
                End If
            Else
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '# 권한 체크
            If UserPermission.P_SLIP_출금_ADD Then

                If SaveSlip(EnumSaveType.TypeNewSave) Then
                    ReloadDailyLIst()
                    SlipInit()
                    txtClientName.Focus()
                End If
            Else
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Needs delete permission and a loaded slip, and the confirmation defaults to Cancel. On
    ''' success the form is cleared and then the day list is reloaded. Because the reload comes
    ''' last, ReloadDailyLIst shows the day's first remaining slip, or clears the form again when
    ''' none is left.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As System.EventArgs) Handles btnDelete.Click
        '# 권한 체크
        If UserPermission.P_SLIP_출금_DEL Then
            btnDelete.Focus()

            If lblSlipCode.Text = "" Then
                MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If lblSlipCode.Text = "" Then
                Exit Sub
            End If

            Dim msg As Integer
            msg = MessageBox.Show("전표번호 : " + lblSlipCode.Text + " 를 삭제 하시겠습니까?" + vbCrLf + vbCrLf + "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" + vbCrLf + vbCrLf + "주 의 : 삭제시 미지급의 변동있습니다!!!", "경고: 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If msg = Windows.Forms.DialogResult.OK Then
                If DeleteSlip() Then
                    SlipInit()
                    ReloadDailyLIst()
                    txtClientName.Focus()
                    MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Else
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Exit first undoes an enlarged day list, restoring the height saved at load. Only when the
    ''' list is already at its normal size does it dispose the form.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click

        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Row 0 is the header, so a click there loads nothing.
    ''' </summary>
    Private Sub fGridDayList_Click(sender As Object, e As System.EventArgs) Handles fGridDayList.Click

        If (fGridDayList.Row >= 1) Then
            ReloadSlipData(fGridDayList.Row)
        End If

    End Sub

    ''' <summary>
    ''' Every date change refills the day list, and so loads that day's first slip or a blank form.
    ''' This includes the day and month buttons and MenuCalled.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(sender As Object, e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub

    Private Sub btnPrevMonth_Click(sender As Object, e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths keeps the day where it can and otherwise clamps to the month's last day, so
        ' moving on from a 31st can land on the 28th, 29th or 30th.
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(sender As Object, e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(sender As Object, e As System.EventArgs) Handles btnToDay.Click
        ' Now carries the time of day. ReloadDailyLIst formats the value to yyyy-MM-dd before
        ' filling, so the time does not affect which slips are listed.
        dtSlipDate.Value = Now
    End Sub

    Private Sub btnNextDay_Click(sender As Object, e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(sender As Object, e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub
#End Region

    ''' <summary>
    ''' Moving the day-list cursor always clears the form first. The slip is reloaded only when both
    ''' the old and the new ranges are valid, so a move from or to no selection leaves the form
    ''' blank.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Dim retVal

        Try
            '# Clear세팅....
            SlipInit()

            If e.OldRange.IsValid And e.NewRange.IsValid Then
                ReloadSlipData(e.NewRange.r1)
                retVal = True
            End If

        Catch ex As Exception
        End Try


    End Sub

    Private Sub lblSlipCode_TextChanged(sender As Object, e As System.EventArgs) Handles lblSlipCode.TextChanged
    End Sub

    Private Sub SlipModeStatus(ByVal st As modVar.SlipEditStatType)


    End Sub

    ''' <summary>
    ''' Resets the form to a blank new slip. The detail grid keeps its header row plus exactly one
    ''' empty data row, the header fields are emptied, both amount labels are set to 0, and the
    ''' client box is enabled. Several paths rely on that one-blank-row state, including the
    ''' empty-slip test in InputDataOK and ReloadSlipDetail, which writes into the last row.
    ''' </summary>
    Private Sub SlipInit()
        Dim upperVal As Boolean = False

        '######################################################################################
        '# 디테일 그리드 리셋
        '######################################################################################

        fGrid.Rows.Count = 1
        fGrid.Clear(CType(4, C1.Win.C1FlexGrid.ClearFlags))
        fGrid.Rows.Add()

        '######################################################################################
        '# TOP 관련 입력란 리셋
        '######################################################################################
        lblSlipCode.Text = ""
        txtClientName.Text = ""
        lblClientCode.Text = ""
        txtSlipMemo1.Text = ""

        c1lblCurrentMiji.Value = 0
        c1lblSlipTotal.Value = 0

        txtClientName.Enabled = True

    End Sub

    ''' <summary>
    ''' Both grids take their font name and size from the registry, falling back to the defaults
    ''' given in the call. The table adapter's connection is pointed at the shared connection string
    ''' before any fill. ComboSetup runs before the first day-list load, so the kind column already
    ''' maps stored IDs to names when detail rows arrive. The day-list box height is captured last,
    ''' as the normal size to restore.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        fGrid.Font = New System.Drawing.Font(modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", CStr(9)))
        fGridDayList.Font = New System.Drawing.Font(modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", CStr(9)))

        일출금리스트TableAdapter.ClearBeforeFill = True
        일출금리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString

        ComboSetup()

        '######################################################################################
        '# 전표 데이타 로딩
        '######################################################################################
        ReloadDailyLIst()

        fGridDayList.BringToFront()

        DayListHeightIsBig = False

        DayListHeight = gbDayList.Height


    End Sub

    ''' <summary>
    ''' Refills the slip list for the picked date, removing the time through a yyyy-MM-dd round
    ''' trip, and resizes its columns. When at least one data row comes back, the first slip is
    ''' loaded; otherwise the form is cleared. A failing fill is only printed to the debug output.
    ''' </summary>
    Private Sub ReloadDailyLIst()
        '######################################################################################
        '# 목적 : 칼랜더 아래 날자별 전표 리스트 리로딩
        '######################################################################################

        Try
            일출금리스트TableAdapter.Fill( _
            Me.LightERPDataSet.일출금리스트, _
            CDate(Format(dtSlipDate.Value, "yyyy-MM-dd").ToString))

            Me.fGridDayList.AutoResize = True
            Me.fGridDayList.AutoSizeCols()

            '# 조회 데이타가 있으면 첫번째 자료를 출력한다.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                ' 리턴값없으면 클리어 , 역시 조회 데이타가 없을 경우
                SlipInit()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the form, then fills the header from the given day-list row and the details by that
    ''' row's slip number. The header goes first, so lblClientCode is already set while the detail
    ''' cells are written.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)

        SlipInit()
        '# Clear세팅....
        '######################################################################################

        Try
            ReloadSlipHeader(RowNum)
            ReloadSlipDetail(fGridDayList.Item(RowNum, "출금전표번호"))

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try


    End Sub

    Private Sub ReloadMisuMiju(ByVal ClientNo As String)

        Try

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Copies the slip number, client name, client code and memo from the day-list row, turning
    ''' database nulls into empty strings.
    ''' </summary>
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        '######################################################################################
        '# 목적 : 전표헤더 리로드
        '######################################################################################

        Try
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "출금전표번호")), "", fGridDayList.Item(RowNum, "출금전표번호"))
            txtClientName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체명")), "", fGridDayList.Item(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체코드")), "", fGridDayList.Item(RowNum, "업체코드"))
            txtSlipMemo1.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "비고")), "", fGridDayList.Item(RowNum, "비고"))

            ReloadMisuMiju(fGridDayList.Item(RowNum, "업체코드"))

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the slip's detail rows joined to the kind table. The left join keeps details whose
    ''' kind has no match. Each record is written into the grid's last row, and a new row is added
    ''' after it, so the grid always ends with one blank row. With two details and the single blank
    ''' row from SlipInit, rows 1 and 2 hold data and row 3 is blank. The kind column receives the
    ''' kind ID, which the map from ComboSetup shows as its name.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)

        '######################################################################################
        '# 목적 : 리스트에서 넘어 온 값으로 출금전표 디테일 리로드
        '######################################################################################


        Dim strSQL As String
        strSQL = "SELECT                                                 " & vbCrLf

        strSQL = strSQL & "     subkey,                                  " & vbCrLf
        strSQL = strSQL & "     [Pay No]         AS 출금전표번호 ,       " & vbCrLf
        strSQL = strSQL & "     [Pay-sub].종류   AS 종류CODE     ,       " & vbCrLf
        strSQL = strSQL & "     종류CODE.종류    AS 금종명       ,       " & vbCrLf
        strSQL = strSQL & "     지불액           AS 출금액       ,       " & vbCrLf
        strSQL = strSQL & "     어음번호                                 " & vbCrLf

        strSQL = strSQL & "FROM                                          " & vbCrLf
        strSQL = strSQL & "     [Pay-sub] left join 종류CODE             " & vbCrLf
        strSQL = strSQL & "     ON                                       " & vbCrLf
        strSQL = strSQL & "     [Pay-sub].종류 = 종류CODE.종류ID       " & vbCrLf
        strSQL = strSQL & "WHERE                                         " & vbCrLf
        ' SqlQuote doubles any single quote in the slip number so the value stays inside the
        ' string literal.
        strSQL = strSQL & "     [Pay No] =  '" & SqlQuote(SlipNo) & "'             " & vbCrLf

        Debug.Print(strSQL.ToString)

        Try
            ' On 1, the records are read into the grid and the rows renumbered. On 0, the reader
            ' is only closed and the grid stays blank. On -1 or any other value, a failed search
            ' is reported. The reader is closed on every branch.
            Select Case RunQrySelect(strSQL, OleRdr)
                Case 0
                    OleRdr.Close()
                Case 1
                    Do While OleRdr.Read()
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "출금전표번호") = OleRdr("출금전표번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "금종명") = OleRdr("종류CODE")
                        fGrid.Item(fGrid.Rows.Count - 1, "출금액") = OleRdr("출금액")
                        fGrid.Item(fGrid.Rows.Count - 1, "어음번호") = OleRdr("어음번호")
                        fGrid.Rows.Add()
                    Loop

                    modGlobalFunction.GridNumbering(fGrid)

                    OleRdr.Close()
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("출금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Case Else
                    OleRdr.Close()
                    MessageBox.Show("출금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        Catch ex As Exception
            MessageBox.Show("출금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Builds one T-SQL batch that picks the next slip number, inserts the header into [pay-main],
    ''' inserts one [Pay-sub] row per grid row that has a kind, and finally selects the new number.
    ''' Numbers are yyMM followed by a four-digit sequence. The largest number in the month's range,
    ''' yyMM0000 to yyMM9999, supplies its last four digits, or '0000' when MAX finds none. Any
    ''' exception while building returns an empty string.
    ''' </summary>
    Private Function MakeSqlNew() As String
        Dim strSQL As String = ""
        MakeSqlNew = ""
        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                  " & vbCrLf
            strSQL = strSQL & "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                              " & vbCrLf
            strSQL = strSQL & "DECLARE @종류ID          NVARCHAR(50)                              " & vbCrLf
            strSQL = strSQL & "DECLARE @금액            INT                                       " & vbCrLf
            strSQL = strSQL & "DECLARE @어음번호        NVARCHAR(50)                              " & vbCrLf
            strSQL = strSQL & "-- 변수 선언 끝                                                    " & vbCrLf
            strSQL = strSQL & "SELECT                                                             " & vbCrLf
            ' The prefix and '0007' join as strings into yyMM0007. Adding 1 then converts that to
            ' an integer, yyMM0008, which is stored back as text. A month with no slips yet starts
            ' at yyMM0001.
            strSQL = strSQL & "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbCrLf
            strSQL = strSQL & "FROM                                                               " & vbCrLf
            strSQL = strSQL & "(                                                                  " & vbCrLf
            strSQL = strSQL & vbTab & "SELECT                                                            " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번        " & vbCrLf
            strSQL = strSQL & vbTab & "FROM                                                              " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "(                                                             " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "SELECT MAX([Pay No]) 최종전표번호                             " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "FROM   [pay-main]                                             " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "WHERE  [Pay No] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "       AND                                                    " & vbCrLf
            strSQL = strSQL & vbTab & vbTab & "       [Pay No] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            strSQL = strSQL & vbTab & vbTab & ") AS A                                                        " & vbCrLf
            strSQL = strSQL & ") AS B;                                                            " & vbCrLf
            strSQL = strSQL & "-- 새 전표 번호 만들기 끝...                                       " & vbCrLf
            ' Column 지불일 gets the picked date as yyyy-MM-dd text. The date is set only here,
            ' because MakeSqlUpdate does not change it.
            strSQL = strSQL & "INSERT INTO [pay-main]                                             " & vbCrLf
            strSQL = strSQL & "(                                                                  " & vbCrLf
            strSQL = strSQL & vbTab & " [Pay No]                                                         " & vbCrLf
            strSQL = strSQL & vbTab & ",[업체코드]                                                     " & vbCrLf
            strSQL = strSQL & vbTab & ",[지불일]                                                         " & vbCrLf
            strSQL = strSQL & vbTab & ",[비고]                                                           " & vbCrLf
            strSQL = strSQL & ")                                                                  " & vbCrLf
            strSQL = strSQL & "    Values                                                         " & vbCrLf
            strSQL = strSQL & "(                                                                  " & vbCrLf
            strSQL = strSQL & "   @NEW_SLIP_NO                                      -- 전표번호              " & vbCrLf
            strSQL = strSQL & ",'" & SqlQuote(lblClientCode.Text.Trim) & "'                   -- 매입처 - 출금처 코드  " & vbCrLf
            strSQL = strSQL & ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'    -- 수금일                " & vbCrLf
            strSQL = strSQL & ",'" & SqlQuote(txtSlipMemo1.Text.Trim) & "'                    -- 전표 비고             " & vbCrLf
            strSQL = strSQL & ");                                                                            " & vbCrLf
            strSQL = strSQL & "    /* --================================================ */                  " & vbCrLf

            ' Rows without a kind, such as the trailing blank row, are skipped; InputDataOK has
            ' already refused rows that hold an amount but no kind. The amount is written into the
            ' batch unquoted, as a number.
            For KK As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(KK, "금종명")) = True Then Continue For
                strSQL = strSQL & "SET  @종류ID        =  '" & SqlQuote(fGrid.Item(KK, "금종명")) & "';    " & vbCrLf
                strSQL = strSQL & "SET  @금액          =   " & fGrid.Item(KK, "출금액") & ";     " & vbCrLf
                strSQL = strSQL & "SET  @어음번호      =  '" & SqlQuote(fGrid.Item(KK, "어음번호")) & "';  " & vbCrLf

                strSQL = strSQL & "INSERT INTO [Pay-sub]                                          " & vbCrLf
                strSQL = strSQL & "    (                                                          " & vbCrLf
                strSQL = strSQL & "     [Pay No]                                                  " & vbCrLf
                strSQL = strSQL & "    ,종류                                                    " & vbCrLf
                strSQL = strSQL & "    ,지불액                                                      " & vbCrLf
                strSQL = strSQL & "    ,어음번호                                                  " & vbCrLf
                strSQL = strSQL & "    )                                                          " & vbCrLf
                strSQL = strSQL & "    VALUES                                                     " & vbCrLf
                strSQL = strSQL & "    (                                                          " & vbCrLf
                strSQL = strSQL & "        @NEW_SLIP_NO                                           " & vbCrLf
                strSQL = strSQL & "     ,  @종류ID                                                " & vbCrLf
                strSQL = strSQL & "     ,  @금액                                                   " & vbCrLf
                strSQL = strSQL & "     ,  @어음번호                                               " & vbCrLf
                strSQL = strSQL & "    );                                                         " & vbCrLf
            Next
            ' The final SELECT returns the slip number as the batch's result set.
            strSQL = strSQL & "SELECT @NEW_SLIP_NO;                                           " & vbCrLf
            MakeSqlNew = strSQL

        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlNew = ""
        End Try

        Debug.Print(strSQL)
    End Function

    ''' <summary>
    ''' Builds the batch for a loaded slip. It updates the client code and memo of the [pay-main]
    ''' row, deletes every [pay-sub] row of the slip one at a time through a cursor, then inserts
    ''' the grid rows again as new details. The slip number and date stay unchanged. The subkey
    ''' column is not written, so the inserted rows do not carry their old subkeys. Returns an empty
    ''' string if building fails.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim strSQL As String = ""
        MakeSqlUpdate = ""

        Try
            strSQL = ""
            strSQL = strSQL & "-- 변수 선언 시작                                                                         " & vbCrLf
            strSQL = strSQL & "DECLARE @UPDATE_SLIP_NO     NVARCHAR(50)                                                  " & vbCrLf
            strSQL = strSQL & "DECLARE @종류ID             NVARCHAR(50)                                                  " & vbCrLf
            strSQL = strSQL & "DECLARE @금액               INT                                                           " & vbCrLf
            strSQL = strSQL & "DECLARE @어음번호           NVARCHAR(50)                                                  " & vbCrLf
            strSQL = strSQL & "-- 변수 선언 끝                                                                           " & vbCrLf
            ' The slip number is set once from lblSlipCode and then reused by the header update,
            ' the cursor and every insert.
            strSQL = strSQL & "SET @UPDATE_SLIP_NO = '" & SqlQuote(lblSlipCode.Text.Trim()) & "'                                     " & vbCrLf
            strSQL = strSQL & "-- 전표 번호 만들기 끝...                                                                 " & vbCrLf
            strSQL = strSQL & "UPDATE [pay-main]                                                                         " & vbCrLf
            strSQL = strSQL & "SET                                                                                       " & vbCrLf
            strSQL = strSQL & vbTab & " [업체코드]           ='" & SqlQuote(lblClientCode.Text.Trim()) & "'                                 " & vbCrLf
            strSQL = strSQL & vbTab & ",[비고]               ='" & SqlQuote(txtSlipMemo1.Text.Trim()) & "'                                  " & vbCrLf
            strSQL = strSQL & "WHERE                                                                                     " & vbCrLf
            strSQL = strSQL & "    [Pay No]           = @UPDATE_SLIP_NO                                                  " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            strSQL = strSQL & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            strSQL = strSQL & "-- 변수 선언 끝                                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            strSQL = strSQL & "SELECT SD.[Pay No] , SD.subkey FROM [pay-sub]   as sd                                     " & vbCrLf
            strSQL = strSQL & "WHERE  SD.[Pay No] = @UPDATE_SLIP_NO;                                                     " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            strSQL = strSQL & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            ' Each fetched pair is deleted on its own, and the loop ends when @@FETCH_STATUS
            ' becomes nonzero after the last detail row.
            strSQL = strSQL & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            strSQL = strSQL & "BEGIN                                                                                     " & vbCrLf
            strSQL = strSQL & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            strSQL = strSQL & "    DELETE FROM [pay-sub] WHERE [Pay No] = @SlipNo AND [SUBKEY] = @SlipSubNo              " & vbCrLf
            strSQL = strSQL & vbTab & "FETCH NEXT FROM Cur" & vbTab & "INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            strSQL = strSQL & "END                                                                                       " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "CLOSE Cur;                                                                                " & vbCrLf
            strSQL = strSQL & "DEALLOCATE Cur;                                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            strSQL = strSQL & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf

            ' Same row rule as MakeSqlNew: rows without a kind are skipped, and each remaining row
            ' becomes one INSERT under @UPDATE_SLIP_NO.
            For KK As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(KK, "금종명")) = True Then Continue For

                strSQL = strSQL & "SET  @종류ID         =  '" & SqlQuote(fGrid.Item(KK, "금종명")) & "';     " & vbCrLf
                strSQL = strSQL & "SET  @금액           =   " & fGrid.Item(KK, "출금액") & ";      " & vbCrLf
                strSQL = strSQL & "SET  @어음번호       =  '" & SqlQuote(fGrid.Item(KK, "어음번호")) & "';   " & vbCrLf

                strSQL = strSQL & "INSERT INTO [Pay-sub]                                          " & vbCrLf
                strSQL = strSQL & "    (                                                          " & vbCrLf
                strSQL = strSQL & "     [Pay No]                                                  " & vbCrLf
                strSQL = strSQL & "    ,종류                                                      " & vbCrLf
                strSQL = strSQL & "    ,지불액                                                    " & vbCrLf
                strSQL = strSQL & "    ,어음번호                                                  " & vbCrLf
                strSQL = strSQL & "    )                                                          " & vbCrLf
                strSQL = strSQL & "    VALUES                                                     " & vbCrLf
                strSQL = strSQL & "    (                                                          " & vbCrLf
                strSQL = strSQL & "        @UPDATE_SLIP_NO                                        " & vbCrLf
                strSQL = strSQL & "     ,  @종류ID                                                " & vbCrLf
                strSQL = strSQL & "     ,  @금액                                                  " & vbCrLf
                strSQL = strSQL & "     ,  @어음번호                                              " & vbCrLf
                strSQL = strSQL & "    );                                                         " & vbCrLf
            Next

            strSQL = strSQL & "SELECT @UPDATE_SLIP_NO;                                           " & vbCrLf
            MakeSqlUpdate = strSQL

        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlUpdate = ""
        End Try

        Debug.Print(strSQL)

    End Function

    ''' <summary>
    ''' Builds a batch that deletes each detail row of the slip in lblSlipCode through a cursor,
    ''' then deletes the [pay-main] header, prints a message and selects the slip number. The
    ''' details go before the header they belong to. Returns an empty string if building fails.
    ''' </summary>
    Private Function MakeSqlDelete() As String

        Dim strSQL As String = ""
        MakeSqlDelete = ""

        Try
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 출금디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            strSQL = strSQL & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            strSQL = strSQL & "SET @SlipNo = '" & SqlQuote(lblSlipCode.Text.Trim()) & "'" & vbCrLf
            strSQL = strSQL & "-- 변수 선언 끝                                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            strSQL = strSQL & "SELECT SD.[Pay No] , SD.subkey FROM [Pay-sub] as sd                                       " & vbCrLf
            strSQL = strSQL & "WHERE  SD.[Pay No] = '" & SqlQuote(lblSlipCode.Text.Trim()) & "';                                     " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            strSQL = strSQL & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            strSQL = strSQL & "BEGIN                                                                                     " & vbCrLf
            strSQL = strSQL & "    -- 삭제성공이면 트리거 동작하여 미지급 변경됨.                                          " & vbCrLf
            strSQL = strSQL & "    DELETE FROM [Pay-sub]  WHERE [Pay No] = @SlipNo AND [SUBKEY] = @SlipSubNo             " & vbCrLf
            strSQL = strSQL & vbTab & "FETCH NEXT FROM Cur" & vbTab & "INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            strSQL = strSQL & "END                                                                                       " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "CLOSE Cur;                                                                                " & vbCrLf
            strSQL = strSQL & "DEALLOCATE Cur;                                                                           " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf
            strSQL = strSQL & "-- 출금마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            ' @SlipNo here holds the slip number, set before the cursor and kept by its FETCHes.
            strSQL = strSQL & "DELETE FROM [pay-main]  WHERE [Pay No] = @SlipNo                                               " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "PRINT @SlipNo + ' 출금 전표 삭제됨..'                                                     " & vbCrLf
            strSQL = strSQL & "-----------------------------------------------------------------------                   " & vbCrLf
            strSQL = strSQL & "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            strSQL = strSQL & "SELECT @SlipNo;                                           " & vbCrLf
            MakeSqlDelete = strSQL

        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlDelete = ""
        End Try

        Debug.Print(strSQL)

    End Function

    ''' <summary>
    ''' Turns the value into text, with Nothing becoming an empty string through the concatenation,
    ''' and doubles every single quote. For example, a'b becomes a''b, which T-SQL reads back as a'b
    ''' inside quotes.
    ''' </summary>
    Private Function SqlQuote(ByVal value As Object) As String
        '# 문자열 값의 작은따옴표를 SQL 문자열 규칙에 맞게 이중으로 처리
        Return Replace(CStr(value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' When focus arrives, the cursor moves to row 1 if it sits on the header or nowhere, and to
    ''' the kind column if it sits to the left of it, so typing starts in a detail cell.
    ''' </summary>
    Private Sub fGrid_Enter(sender As Object, e As System.EventArgs) Handles fGrid.Enter
        '######################################################################################
        '# 용도 : 그리드에 진입이면서 빈그리드 가드
        '######################################################################################
        '#
        '######################################################################################
        If fGrid.Row < 1 Then
            fGrid.Row = 1
        End If

        If fGrid.Col < fGrid.Cols("금종명").Index Then
            fGrid.Col = fGrid.Cols("금종명").Index
        End If

    End Sub

    ''' <summary>
    ''' Loads all money kinds, ordered by ID, into a SortedList keyed by ID with the name as value.
    ''' The list becomes the DataMap of the kind column, so each cell stores an ID and shows its
    ''' name. SortedList.Add needs every ID to be unique. The map is set only when RunQrySelect
    ''' returns 1, and any exception is swallowed without setting a new map.
    ''' </summary>
    Private Sub ComboSetup()
        Dim ListCombo As New System.Collections.SortedList
        Dim strSQL As String

        strSQL = "SELECT                                  " & vbCrLf
        strSQL = strSQL & "     금종.종류ID AS 금종ID     " & vbCrLf
        strSQL = strSQL & "    ,종류        AS 금종명     " & vbCrLf
        strSQL = strSQL & "FROM                           " & vbCrLf
        strSQL = strSQL & "     [종류CODE] AS 금종        " & vbCrLf
        strSQL = strSQL & "ORDER BY                       " & vbCrLf
        strSQL = strSQL & "     금종.종류ID               " & vbCrLf


        Try
            Select Case RunQrySelect(strSQL, OleRdr)
                Case 0
                    OleRdr.Close()
                Case 1
                    Do While OleRdr.Read()
                        ListCombo.Add(OleRdr("금종ID"), OleRdr("금종명"))
                    Loop
                    OleRdr.Close()
                    fGrid.Cols("금종명").DataMap = ListCombo
                Case -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select

        Catch ex As Exception

        End Try

    End Sub


    Private Sub cboSite_Enter(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub cboSite_SelectionChangeCommitted(sender As Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Double-click toggles the day-list box between its load-time height and 70 percent of the
    ''' form's height; a form 800 pixels high gives a 560-pixel list. btnExit_Click also shrinks it
    ''' back.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(sender As System.Object, e As System.EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig = False Then '# 작은상태
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else                               '# 큰상태
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub


    ''' <summary>
    ''' Runs the same client lookup as txtClientName_LostFocus. Whichever of the two runs first
    ''' opens the dialog and stores the final text in StartEditValue, so the other finds no change.
    ''' When nothing is picked and no slip is loaded (empty slip code), the client code is also
    ''' cleared; a loaded slip keeps its code. e.Cancel is never set to True, so focus is never held
    ''' in the box.
    ''' </summary>
    Private Sub txtClientName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating


        Select Case CType(sender, TextBox).Name.ToString
            Case "txtClientName"


                '# 수정전과 변함 없으면 나가기
                If StartEditValue = txtClientName.Text.Trim Then
                    Exit Sub
                End If

                If txtClientName.Text.Trim = "" Then
                    '# 저장당시 자료전체 삭제가 원인... 종료시 전표 작성화면으로 간다...
                    SlipInit()
                    Exit Sub
                End If

                modGlobalFunction.InitReciveValue()
                Try

                    '# 폼출력 값 입력
                    SendValue1 = txtClientName.Text.Trim
                    fmSlipFindClientNorravia.ShowDialog()

                    If (ReciveValue1 = "") Then
                        txtClientName.Text = StartEditValue
                        If lblSlipCode.Text = "" Then
                            lblClientCode.Text = ""
                        End If

                    Else
                        txtClientName.Text = ReciveValue2
                        lblClientCode.Text = ReciveValue1
                        e.Cancel = False
                        ReloadMisuMiju(ReciveValue1)

                    End If

                Catch ex As Exception
                End Try
                StartEditValue = txtClientName.Text.Trim

            Case "txtProductionRequest"

        End Select

    End Sub

End Class
