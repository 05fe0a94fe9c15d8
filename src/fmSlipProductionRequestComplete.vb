' Edits slips stored as one [생산] master row plus [생산-sub] detail rows. fGridDayList lists the
' slips for the date in dtSlipDate, and selecting one loads its header from that list and its
' details into fGrid with a SELECT. Detail rows can be typed in, found by a 품명 lookup, or pulled
' from a [생산의뢰-SUB] request slip. Saving and deleting each build one T-SQL batch as a string and
' pass it to RunQryInsert, after which the form is reset and the day list refilled. StartEditValue
' is shared by the text boxes, the department combo and the grid to detect real changes, and
' ReciveValue1/ReciveValue2 carry results back from the lookup dialogs.
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.ComponentModel

Public Class fmSlipProductionRequestComplete

    ''' <summary>
    ''' Holds the value a control or grid cell had when editing began. The GotFocus, Enter and
    ''' StartEdit handlers set it, and ModifiedChanged, Validating and ValidateEdit compare against
    ''' it. One field serves every control, so it always belongs to whichever control was entered
    ''' last.
    ''' </summary>
    Dim StartEditValue As String = ""
    ''' <summary>
    ''' True while gbDayList is enlarged by gbDayList_DoubleClick. btnExit_Click checks it so that
    ''' it shrinks the list before it closes the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' Designer height of gbDayList, captured on Load and restored whenever the enlarged list is
    ''' collapsed.
    ''' </summary>
    Dim DayListHeight As Integer

    ''' <summary>
    ''' Returns True only when a department other than the "-1" placeholder is chosen and every grid
    ''' row is consistent. A row with a 품목코드 needs a nonzero 생산량, and a row without one must leave
    ''' 생산량 at zero. The first failing check shows a message and exits with False, so the user sees
    ''' one problem at a time.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        InputDataOK = True
        Dim r As Integer
        Dim ErrCount As Integer = 0

        ' Starts out False, so every Exit Function below returns False and only reaching the end
        ' of the loop returns True.
        InputDataOK = False

        ' "-1" is the value of the 미지정 entry that ComboSetup puts first in the list.
        ' ReloadSlipHeader also uses it for a slip with no 부서ID.
        If cboDeptName.SelectedValue = "-1" Then
            MessageBox.Show("생산부서가 선택되지 않았습니다.")
            cboDeptName.Focus()
            Exit Function
        End If

        '--품목 선택에러 체크
        Try
            ' Two rows means the header plus the single blank row SlipInit leaves, so an empty
            ' 품목코드 there means nothing was entered. Errors from reading the cell are swallowed,
            ' and the row loop below still runs.
            If fGrid.Rows.Count = 2 And IsNothing(fGrid.Item(1, "품목코드")) = True Then
                InputDataOK = False
                MessageBox.Show("완료내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception

        End Try


        ' Row 0 is the header, so data rows run from 1. The blank trailing row the grid keeps
        ' passes this loop because it has neither a code nor a quantity.
        For r = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid.Item(r, "품목코드")) = True Then
                If fGrid.Item(r, "생산량") <> 0 Then
                    InputDataOK = False
                    MessageBox.Show("거래내역이 없습니다. 품명을 선택하세요." & vbCrLf & vbCrLf & _
                        "품명을 선택하지 않고 생산량만 처리 할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                If fGrid.Item(r, "생산량") = 0 Then
                    InputDataOK = False
                    MessageBox.Show("생산량이 지정되지 않았습니다." & vbCrLf & vbCrLf & "생산량 지정없이 전표를 발행 하실 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            End If
        Next
        InputDataOK = True
    End Function

    ''' <summary>
    ''' Runs the batch from MakeSqlDelete and returns True only when RunQryInsert reports 0. A
    ''' result of -1 ends quietly with False, any other result shows a generic stop message, and an
    ''' exception shows its text. The caller, btnDelete_Click, reports the failure to the user
    ''' itself.
    ''' </summary>
    Private Function DeleteSlip() As Boolean

        DeleteSlip = False

        Dim NewMaxSlipCode As String = ""

        NewMaxSlipCode = MakeSqlDelete()

        Debug.Print(NewMaxSlipCode)


        Try
            Dim Result As Integer

            ' The same runner handles inserts, updates and deletes; only its integer return code
            ' is examined here.
            Result = RunQryInsert(NewMaxSlipCode)

            Select Case Result
                Case -1
                    Exit Try
                Case 0
                    DeleteSlip = True
                    Exit Try
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    Exit Try
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds either the insert batch (MakeSqlNew) or the update batch (MakeSqlUpdate) according to
    ''' st, then runs it. True means RunQryInsert returned 0. btnSave_Click chooses st by whether
    ''' lblSlipCode holds a slip number.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean

        SaveSlip = False

        Dim i As Integer = 1
        Dim NewMaxSlipCode As String = ""

        Select Case st
            Case EnumSaveType.TypeNewSave
                NewMaxSlipCode = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                NewMaxSlipCode = MakeSqlUpdate()
        End Select


        Debug.Print(NewMaxSlipCode)


        Try
            Dim Result As Integer

            Result = RunQryInsert(NewMaxSlipCode)

            Select Case Result
                Case -1
                    Exit Try
                Case 0
                    SaveSlip = True
                    Debug.Print(ReciveValue1)
                    ' Automatic printing is on when the SLIP_AUTOPRINTMECH registry value is
                    ' anything other than "0", which is also the default. SendValue1 and
                    ' SendValue2 pass the slip date and ReciveValue1 to PrtSlip, and they are
                    ' cleared right afterwards so no later form picks them up.
                    If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0") <> "0" Then
                        SendValue1 = dtSlipDate.Value.Date.ToShortDateString
                        SendValue2 = ReciveValue1
                        PrtSlip()
                        SendValue1 = ""
                        SendValue2 = ""
                    End If
                    Exit Try
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    Exit Try
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Recalculates the changed row on every cell change. Any exception is ignored, so a failing
    ''' calculation never interrupts typing.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        Try
            CalcGridRow(e.Row)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When a stored slip is loaded, starting an edit switches the form to modify mode unless
    ''' lblSlipStatus is already pink. The cell's prior value is kept in StartEditValue for
    ''' fGrid_ValidateEdit.
    ''' </summary>
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        If lblSlipCode.Text <> "" Then
            If lblSlipStatus.BackColor <> Color.Pink Then SlipModeStatus(SlipEditStatType.SlipModify)
        End If
        StartEditValue = fGrid.GetData(e.Row, e.Col)
        ' An empty cell leaves StartEditValue as Nothing, and ToString then throws. The Catch only
        ' prints the message.
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shared Enter-key handler for the header fields. The carriage return is consumed and focus
    ''' moves to the next tab stop, wrapping around at the end. Leaving txtRequestSlipNo also puts
    ''' the grid's current column on 품명, so grid entry starts at the item name.
    ''' </summary>
    Private Sub txtRequestSlipNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRequestSlipNo.KeyPress, dtSlipDate.KeyPress, cboDeptName.KeyPress, txtRemark.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            If CType(sender, Control).Name = "txtRequestSlipNo" Then fGrid.Col = fGrid.Cols("품명").Index
        End If
    End Sub

    ''' <summary>
    ''' Handles keys while the grid is not in edit mode. Enter walks right to the next editable
    ''' column, and Delete removes the selected rows after confirmation. Any other key turns grid
    ''' editing back on.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim ErrCheck As Integer = 0
        Select Case e.KeyCode
            Case Keys.Enter
                '-- 현재 컬럼 + 1 
                '-- 다음 번호 컬럼이 보이는 상태이고 , 입력 가능 상태이면 
                '-- 다음 번호 컬럼으로 이동
                e.SuppressKeyPress = True
                Try
                    '--enter 시 다음컬럼으로 이동....
                    Do
                        ' Incrementing past the last column raises IndexOutOfRangeException, and
                        ' that is how the end of a row is detected. With no 품목코드 the cursor
                        ' returns to 품명 on the same row. Otherwise it goes to 품명 on the next row,
                        ' adding and renumbering a row when none exists.
                        fGrid.Col += 1
                    Loop Until fGrid.Cols(fGrid.Col).AllowEditing


                Catch ioex As System.IndexOutOfRangeException
                    '--enter 시 맨 마지막 컬럼에서 품목명이 없으면  상위 품목코드컬럼으로....
                    '--enter 시 맨 마지막 컬럼에서 품목명이 있으면  새로운 줄을 하나 더 추가한다.
                    If IsNothing(fGrid.Item(fGrid.Row, "품목코드")) = True Then
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        '--가장 마지막 줄입력이면 한줄 더 추가한다.
                        '--그렇지않으면 그 다음 줄로 이동한다.
                        Try
                            ' Setting Row beyond the last row throws, so the Catch appends a row
                            ' only when the cursor was already on the final one.
                            fGrid.Row += 1
                        Catch iox As System.IndexOutOfRangeException
                            fGrid.Rows.Add()
                            fGrid.Row = fGrid.Rows.Count - 1
                            GridNumbering(fGrid)
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If
                Catch ex As Exception
                End Try

            Case Keys.Delete
                '--선택줄 삭제 확인 대화 상자 출력
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", _
                    MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                    = Windows.Forms.DialogResult.OK Then

                    '--그리드에서 현재 선택된 줄을 구한다.
                    '--구한 점선택 줄을 삭제한다.
                    '--점선택줄이 모두 삭제되었다면 빈줄 하나 추가
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        ' A one-row selection removes just the cursor row.
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        ' The count is r2 - r1 + 1, written as r2 - (r1 - 1). For example,
                        ' selecting rows 3 to 5 gives 5 - 2 = 3 rows removed, starting at row 3.
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' If every data row was removed, the grid is restored to the header plus one
                    ' initialised blank row. Entry can then continue, and InputDataOK's two-row
                    ' check still applies.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If
                    If lblSlipCode.Text <> "" Then
                        If lblSlipStatus.BackColor <> Color.Pink Then SlipModeStatus(SlipEditStatType.SlipModify)
                    End If

                    '--마지막에 넘버링 해야한다.
                    GridNumbering(fGrid)
                    ' Numbering runs once after all removals so row numbers reflect the final
                    ' order. The key is then marked handled and the cursor placed on 품명.
                    e.Handled = True
                    fGrid.Col = fGrid.Cols("품명").Index
                End If
            Case Else
                ' Any other key re-enables editing on the grid, so typing starts an edit directly.
                fGrid.AllowEditing = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles Enter while a cell editor is open, but only in the last column. On the last row it
    ''' adds a new row; otherwise it moves to the next existing row. Either way it scrolls that row
    ''' to the top and places the cursor on 품명. In other columns the key is left to the grid.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Keys.Enter
                If fGrid.Row = fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Rows.Add()
                    fGrid.Row = fGrid.Rows.Count - 1
                    GridNumbering(fGrid)
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                ElseIf fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Row += 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                Else
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Only edits to 품명 are checked, and unchanged text exits at once. Otherwise the item lookup
    ''' runs with the old value from StartEditValue. An empty ReciveValue1 (nothing found, or the
    ''' lookup was cancelled) restores the old text and cancels the edit.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        If e.Col = fGrid.Cols("품명").Index Then
            If fGrid.Editor.Text.Equals(fGrid.Item(e.Row, e.Col)) Then
                Exit Sub
            End If
            ' Clearing the receive values first ensures a stale result from an earlier lookup is
            ' not taken as a new selection.
            InitReciveValue()
            mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, "")
            If ReciveValue1 = "" Then
                '-- 품명을 찾지 못하였거나 선택을 취소 하였다.
                fGrid.Editor.Text = StartEditValue
                e.Cancel = True
            Else
                ' The row is reinitialised before the code is written, so values left by a
                ' previously chosen item do not remain. The trimmed ReciveValue2 becomes the
                ' displayed name.
                InitSlipGridRow(fGrid, e.Row)
                fGrid.Item(fGrid.Row, "품목코드") = ReciveValue1
                fGrid.Editor.Text = Trim(ReciveValue2)
            End If
        End If

    End Sub

    Private Sub CalcGridRow(ByVal r As Integer)
    End Sub

    ''' <summary>
    ''' Remembers the text on entry so txtRequestSlipNo_ModifiedChanged can tell a real change from
    ''' retyping the same value, then applies the focus colour.
    ''' </summary>
    Private Sub txtRequestSlipNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequestSlipNo.GotFocus, txtRemark.GotFocus
        StartEditValue = CType(sender, TextBox).Text.ToString
        txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtRequestSlipNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRequestSlipNo.Validating

    End Sub

    ''' <summary>
    ''' Fires when the Modified flag flips. Text equal to the value captured on focus (after
    ''' trimming) is ignored. Otherwise Modified is reset so the next change fires again, and the
    ''' mode becomes new input or modify depending on whether a slip number is loaded.
    ''' </summary>
    Private Sub txtRequestSlipNo_ModifiedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRequestSlipNo.ModifiedChanged
        If StartEditValue = CType(sender, Control).Text.Trim Then Exit Sub
        CType(sender, TextBox).Modified = False
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If
    End Sub

    ''' <summary>
    ''' Opens a specific slip when another form has filled the formSend globals. Setting dtSlipDate
    ''' reloads the day list through dtSlipDate_ValueChanged. The slip number is then found in the
    ''' 생산전표번호 column and loaded, and the detail row is located by subkey if given, else by 품목코드.
    ''' All formSend values are cleared at the end, even when nothing was requested, so a later call
    ''' does not reopen the same slip.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)
        If formSendSlipNo <> "" Then
            dtSlipDate.Value = CType(formSendSlipDate, Date)
            ' FindRow searches from row 1 in the 생산전표번호 column, using case-sensitive, full-cell
            ' matching with wraparound.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("생산전표번호").Index, True, True, True)
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            ElseIf formSendSlipGdsCode <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipGdsCode, 1, fGrid.Cols("품목코드").Index, True, True, True)
                fGrid.Focus()
            End If
        End If
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
        formSendSlipGdsCode = ""
    End Sub

    ''' <summary>
    ''' Maps form-level shortcuts onto the button handlers: F3 new, F5 save, F6 load a request slip,
    ''' F8 copy requested quantities, F9 delete, and F11 focus the day list and reload its current
    ''' row. Save and delete are skipped while their buttons are disabled, so the shortcuts follow
    ''' the same state as the buttons.
    ''' </summary>
    Private Sub fmSlipProductionRequestComplete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim bIscomplete As Object
        Select Case e.KeyCode
            Case Keys.F3 '--생산완료 전표 새로 작성
                btnNew_Click(sender, e)
            Case Keys.F5 '--생산완료 전표 저장
                If Not btnSave.Enabled Then Exit Sub
                bIscomplete = True
                btnSave_Click(sender, e)
                bIscomplete = False
            Case Keys.F6 '--생산의뢰 전표 불러오기
                btnRequestSlipNo_Click(sender, e)
            Case Keys.F7 '--사용하지않음
                Exit Sub
            Case Keys.F8 '--생산의뢰 전표 전체완료처리
                btnProductionRequestComplete_Click(sender, e)
            Case Keys.F9 '── F9 : 전표 삭제
                If Not btnDelete.Enabled Then Exit Sub
                bIscomplete = True
                btnDelete_Click(sender, e)
                bIscomplete = False
            Case Keys.F11 And e.Control = True
                Exit Sub
            Case Keys.F11 '--리스트 폼 하단 팝업
                bIscomplete = False
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            Case Keys.F12
                Exit Sub
            ' These branches focus the day list before calling the date-step handlers. Their
            ' change to dtSlipDate refills the list.
            Case Keys.Left And e.Alt = True
                e.Handled = True
                fGridDayList.Focus()
                btnPrevDay_Click(sender, e)
            Case Keys.Right And e.Alt = True
                e.Handled = True
                fGridDayList.Focus()
                btnNextDay_Click(sender, e)
            Case Keys.Up And e.Alt = True
                e.Handled = True
                fGridDayList.Focus()
                btnPrevMonth_Click(sender, e)
            Case Keys.Down And e.Alt = True
                e.Handled = True
                fGridDayList.Focus()
                btnNextMonth_Click(sender, e)
            Case Keys.Home And e.Alt = True
                e.Handled = True
                fGridDayList.Focus()
                btnToDay_Click(sender, e)
            ' Toggles the enlarged day list, then puts focus on it.
            Case Keys.Add And e.Alt = True
                e.Handled = True
                gbDayList_DoubleClick(sender, e)
                fGridDayList.Focus()
            Case Else
        End Select
    End Sub

    Private Sub PrtSlip()

    End Sub

    ''' <summary>
    ''' Requires the add permission. It clears the formSend values, resets the form to an empty
    ''' slip, and puts focus on the department combo as the first field to fill.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_생산완료_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        formSendName = ""
        formSendKey = ""
        SlipInit()
        cboDeptName.Focus()
    End Sub

    ''' <summary>
    ''' Validates first, then chooses update or insert by whether lblSlipCode holds a number, each
    ''' guarded by its own permission. After a successful save the day list is reloaded, and then
    ''' SlipInit clears the form for the next slip.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If InputDataOK() = False Then
            Exit Sub
        End If
        btnSave.Focus()
        '--전표번호가 존재하면 수정 저장하고... 
        '--전표번호가 없으면 새로 저장한다....
        If lblSlipCode.Text.Trim <> "" Then
            If UserPermission.P_SLIP_생산완료_MOD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If SaveSlip(EnumSaveType.TypeUpdateSave) = True Then
                ' ReloadDailyLIst itself loads row 1 of the refreshed list into the form, so the
                ' SlipInit that follows leaves the form empty.
                ReloadDailyLIst()
                SlipInit()
                txtRequestSlipNo.Focus()
            End If
        Else
            If UserPermission.P_SLIP_생산완료_ADD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If SaveSlip(EnumSaveType.TypeNewSave) = True Then
                ReloadDailyLIst()
                SlipInit()
                txtRequestSlipNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs the delete permission and a loaded slip number. The confirmation defaults to Cancel.
    ''' On success the form is reset and the list refilled, and the outcome is reported either way.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '--전표번호가 있으면 삭제 확인 후 삭제

        If UserPermission.P_SLIP_생산완료_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        btnDelete.Focus()
        If lblSlipCode.Text = "" Then Exit Sub
        If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbCrLf & vbCrLf & _
            "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" & vbCrLf & vbCrLf & _
            "주 의 : 삭제시 물품재고의 변동있습니다!!!", _
            "경고: 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) _
            = Windows.Forms.DialogResult.OK Then
            If DeleteSlip() Then
                ' SlipInit runs before ReloadDailyLIst here, so the refill then loads the first
                ' remaining slip of the day into the form. When no slip remains, the form is left
                ' empty.
                SlipInit()
                ReloadDailyLIst()
                txtRequestSlipNo.Focus()
                MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills 생산량 from 의뢰량 across the whole grid without saving; the user still has to save.
    ''' </summary>
    Private Sub btnProductionRequestComplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductionRequestComplete.Click
        ProductionRequestComplete()
    End Sub

    ''' <summary>
    ''' The first Exit press collapses an enlarged day list. Only a press with the list at normal
    ''' height disposes the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If DayListHeightIsBig = True Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked slip. Row 0 is the header and is ignored.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If fGridDayList.Row >= 1 Then
            ReloadSlipData(fGridDayList.Row)
        End If
    End Sub

    ''' <summary>
    ''' Every date change, whether from the picker or the day and month buttons, refills the list
    ''' and so replaces what the form shows.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub


    ''' <summary>
    ''' AddMonths keeps the day of the month where it can and otherwise clamps to the month's last
    ''' day. For example, day 31 stepping into a 30-day month lands on day 30.
    ''' </summary>
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    ''' <summary>
    ''' Now includes the time of day, but the list query and the new slip number use only formatted
    ''' date parts.
    ''' </summary>
    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        dtSlipDate.Value = Now
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub

    ''' <summary>
    ''' Resets the form, then loads the newly selected list row when both the old and new ranges are
    ''' valid. If either range is invalid, the form stays cleared.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        '--fGridDayList 내에서 줄을 변하면 변한줄번호로 슬립 데이타 리로딩
        '--생산완료 리스트 

        Try
            SlipInit()
            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                ReloadSlipData(e.NewRange.r1)
                Dim bIscomplete As Object = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The mode follows the slip number: empty means new input, otherwise a loaded slip is being
    ''' viewed. SlipInit and ReloadSlipHeader both change the label and so trigger this.
    ''' </summary>
    Private Sub lblSlipCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSlipCode.TextChanged
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipSearch)
        End If
    End Sub

    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)
        Select Case st
            Case SlipEditStatType.SlipNewInput
            Case SlipEditStatType.SlipModify
            Case SlipEditStatType.SlipSearch
        End Select
    End Sub

    ''' <summary>
    ''' Resets to an empty slip. Rows.Count = 1 keeps only the header, Clear wipes the remaining
    ''' content, and one blank data row is added; this is the layout InputDataOK's two-row check
    ''' expects. The header fields return to empty with the first (미지정) department, and save and
    ''' delete are re-enabled.
    ''' </summary>
    Private Sub SlipInit()
        Dim InInitCalled As Object = False
        fGrid.Rows.Count = 1
        fGrid.Clear(ClearFlags.Content)
        fGrid.Rows.Add()
        lblSlipCode.Text = ""
        cboDeptName.SelectedIndex = 0
        txtRequestSlipNo.Text = ""
        txtRemark.Text = ""
        btnSave.Enabled = True
        btnDelete.Enabled = True
        cboDeptName.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the grid font name and size from the registry (defaults 굴림 and 9) to both grids. It
    ''' points the list adapter at the shared connection string and fills the department combo
    ''' before the first list load. The list group's starting height is kept for the collapse
    ''' toggle.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        일생산완료리스트TableAdapter.ClearBeforeFill = True
        일생산완료리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString

        ' ComboSetup must come before ReloadDailyLIst, because loading the first slip sets
        ' cboDeptName.SelectedValue, which needs the filled list.
        ComboSetup()
        ReloadDailyLIst()
        ' BringToFront keeps the day list grid above any overlapping controls.
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        DayListHeight = gbDayList.Height
    End Sub

    ''' <summary>
    ''' Fills the list for the selected day, passing the date as yyyy-MM-dd text. It shows the first
    ''' slip, or an empty form when the list has only its header row. Numbering runs in Finally, so
    ''' it happens even after a failed fill.
    ''' </summary>
    Private Sub ReloadDailyLIst()

        Try
            Me.일생산완료리스트TableAdapter.Fill(Me.LightERPDataSet.일생산완료리스트, Format(dtSlipDate.Value, "yyyy-MM-dd").ToString)
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            ' Rows.Count includes the header, so a count above 1 means at least one slip exists.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)      '--1번째줄 생산완료전표 정보 읽기
            Else
                SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            GridNumbering(fGridDayList)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form, fills the header from the given list row, then queries detail rows for that
    ''' row's 생산전표번호. Any exception is only printed, leaving whatever had been loaded before it.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        Dim SlipNo As String

        SlipInit()
        Try
            '--해더 읽기
            ReloadSlipHeader(RowNum)

            '--디테일 읽기
            SlipNo = fGridDayList.Item(RowNum, "생산전표번호")

            ReloadSlipDetail(SlipNo)

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies header values from the list row. DBNull becomes an empty string, or "-1" for the
    ''' department so the combo falls back to the 미지정 entry.
    ''' </summary>
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산전표번호")), "", fGridDayList.Item(RowNum, "생산전표번호"))
            cboDeptName.SelectedValue = IIf(IsDBNull(fGridDayList.Item(RowNum, "부서ID")), "-1", fGridDayList.Item(RowNum, "부서ID"))
            txtRequestSlipNo.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산의뢰전표번호")), "", fGridDayList.Item(RowNum, "생산의뢰전표번호"))
            txtRemark.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "비고")), "", fGridDayList.Item(RowNum, "비고"))
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Selects the slip's [생산-sub] rows ordered by subkey, taking 품명 from 품목코드 through a left join
    ''' so rows whose item is missing still appear with an empty name. Each record is written into
    ''' the current last row, and a new row is added after it. The grid therefore ends with one
    ''' blank row ready for entry.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim Sql As String
        Sql = "SELECT                                                                 " & vbCrLf
        Sql = Sql & "    생산서브.subkey                                           " & vbCrLf
        Sql = Sql & "  , 생산서브.[Serial No] AS SlipNo                            " & vbCrLf
        Sql = Sql & "  , 생산서브.품목코드                                         " & vbCrLf
        Sql = Sql & "  , 품목.품명                                                 " & vbCrLf
        Sql = Sql & "  , 생산서브.의뢰번호                                         " & vbCrLf
        Sql = Sql & "  , 생산서브.의뢰량                                           " & vbCrLf
        Sql = Sql & "  , 생산서브.생산량                                           " & vbCrLf
        Sql = Sql & "  , 생산서브.비고                                             " & vbCrLf
        Sql = Sql & "  , 생산서브.특이사항                                         " & vbCrLf
        Sql = Sql & "FROM                                                          " & vbCrLf
        Sql = Sql & "  [생산-sub] AS 생산서브 LEFT OUTER JOIN 품목코드 AS 품목     " & vbCrLf
        Sql = Sql & "  ON 생산서브.품목코드= 품목.품목코드                         " & vbCrLf
        Sql = Sql & "  WHERE                                                       " & vbCrLf
        ' SqlStr doubles apostrophes, so a slip number containing one stays inside the quoted
        ' literal.
        Sql = Sql & "    생산서브.[Serial No] = '" & SqlStr(SlipNo) & "'                   " & vbCrLf
        Sql = Sql & "Order by                                                      " & vbCrLf
        Sql = Sql & "  생산서브.subkey                                             " & vbCrLf
        Debug.Print(Sql.ToString)
        Try
            ' RunQrySelect's result chooses the branch: 0 for no rows, 1 for rows to read, and -1
            ' or any other value is reported as a failed search. Every branch closes the reader,
            ' because OleRdr is shared with ComboSetup and AddLoadRequestSlip.
            Select Case RunQrySelect(Sql, OleRdr)
                Case 0 '--해당 값이 존재하지 않음                
                    OleRdr.Close()
                    Exit Try
                Case 1
                    While OleRdr.Read
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr.Item("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "SlipNo") = OleRdr.Item("SlipNo")
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "의뢰번호") = OleRdr.Item("의뢰번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "의뢰량") = OleRdr.Item("의뢰량")
                        fGrid.Item(fGrid.Rows.Count - 1, "생산량") = OleRdr.Item("생산량")
                        fGrid.Item(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        fGrid.Item(fGrid.Rows.Count - 1, "특이사항") = OleRdr.Item("특이사항")
                        fGrid.Rows.Add()
                    End While
                    ' Numbering is done once after the loop rather than per row.
                    GridNumbering(fGrid)
                    OleRdr.Close()
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                    Exit Sub
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                    Exit Sub
            End Select
        Catch ex As Exception
            MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Converts the value to text and doubles each apostrophe for a quoted SQL literal, so it's
    ''' becomes it''s. Convert.ToString gives an empty string for Nothing.
    ''' </summary>
    Private Function SqlStr(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Produces numeric text for unquoted SQL. Nothing becomes "0", and the invariant culture keeps
    ''' the decimal point, so 12.5 stays "12.5" even where the user's culture writes 12,5. A
    ''' non-numeric value makes Convert.ToDecimal throw, and the builder's Catch then returns an
    ''' empty batch.
    ''' </summary>
    Private Function SqlNum(ByVal Value As Object) As String
        If IsNothing(Value) Then Return "0"
        Return Convert.ToDecimal(Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function MakeSqlNew() As String
        Dim Sql As String = ""


        MakeSqlNew = ""
        Try
            Sql = Sql & "-- 변수 선언 시작                                    " & vbCrLf
            Sql = Sql & "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                " & vbCrLf
            Sql = Sql & "DECLARE @품목코드       nvarchar(50)	                " & vbCrLf
            Sql = Sql & "DECLARE @생산량         int	                        " & vbCrLf
            Sql = Sql & "DECLARE @비고           nvarchar(50)	                " & vbCrLf
            Sql = Sql & "DECLARE @특이사항       nvarchar(50)	                " & vbCrLf
            Sql = Sql & "DECLARE @의뢰번호       nvarchar(50)	                " & vbCrLf
            Sql = Sql & "DECLARE @의뢰량         int	                        " & vbCrLf
            Sql = Sql & "-- 변수 선언 끝                                                                           " & vbCrLf
            Sql = Sql & "SELECT                                                                                    " & vbCrLf
            ' The serial is the yyMM of dtSlipDate followed by a four-digit sequence. The subquery
            ' takes the highest [Serial No] between yyMM0000 and yyMM9999 and keeps its last four
            ' characters, or 0000 when the month has none. Adding 1 to the concatenated text makes
            ' SQL Server convert it to a number. So if a month's highest serial ends in 0012, the
            ' new one ends in 0013; an empty month gets one ending in 0001.
            Sql = Sql & "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & _
                "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbCrLf
            Sql = Sql & "FROM                                                                                      " & vbCrLf
            Sql = Sql & "(                                                                                        " & vbCrLf
            Sql = Sql & "	SELECT                                                                                  " & vbCrLf
            Sql = Sql & "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                              " & vbCrLf
            Sql = Sql & "	FROM                                                                                    " & vbCrLf
            Sql = Sql & "		(                                                                                   " & vbCrLf
            Sql = Sql & "		SELECT MAX([Serial No]) 최종전표번호                                                  " & vbCrLf
            Sql = Sql & "		FROM   [생산]                                                                       " & vbCrLf
            Sql = Sql & "		WHERE  [Serial No] >= '" & Format(dtSlipDate.Value, "yy") & _
                Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            Sql = Sql & "		       AND                                                                                       " & vbCrLf
            Sql = Sql & "		       [Serial No] <= '" & Format(dtSlipDate.Value, "yy") & _
                Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            Sql = Sql & "		) AS A                                                                              " & vbCrLf
            Sql = Sql & ") AS B;                                                                                  " & vbCrLf

            '-- 마스터 테이블 
            Sql = Sql & "INSERT INTO [생산]                                                                       " & vbCrLf
            Sql = Sql & "(                                                                                        " & vbCrLf
            Sql = Sql & "	 [Serial No]                                                                            " & vbCrLf
            Sql = Sql & "	,[생산일]                                                                               " & vbCrLf
            Sql = Sql & "	,[부서ID]                                                                               " & vbCrLf
            Sql = Sql & "	,[생산의뢰전표번호]                                                                     " & vbCrLf
            Sql = Sql & "	,[비고]                                                                                 " & vbCrLf
            Sql = Sql & ")                                                                                        " & vbCrLf
            Sql = Sql & "    Values                                                                               " & vbCrLf
            Sql = Sql & "(                                                                                        " & vbCrLf
            Sql = Sql & "   @NEW_SLIP_NO                                                                          " & vbCrLf
            ' 생산일 is sent as yyyy-MM-dd text from dtSlipDate. The header text values are trimmed
            ' and apostrophe-escaped.
            Sql = Sql & ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'                                        " & vbCrLf
            Sql = Sql & ",'" & SqlStr(cboDeptName.SelectedValue.ToString.Trim) & "'                                       " & vbCrLf
            Sql = Sql & ",'" & SqlStr(Trim(txtRequestSlipNo.Text.Trim)) & "'                                              " & vbCrLf
            Sql = Sql & ",'" & SqlStr(Trim(txtRemark.Text.Trim)) & "'                                                     " & vbCrLf
            Sql = Sql & ");                                                                                       " & vbCrLf

            '-- 디테일 테이블 
            Sql = Sql & "    /* --================================================ */       " & vbCrLf
            ' Each row reuses the same batch variables: SET statements load one row's values, then
            ' the INSERT writes them under @NEW_SLIP_NO. All details thus share the master's new
            ' number.
            For r = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(r, "품목코드")) Then Continue For
                Sql = Sql & "SET @품목코드       =  '" & SqlStr(fGrid.Item(r, "품목코드")) & "';  " & vbCrLf & _
                            "SET @생산량         =  " & SqlNum(fGrid.Item(r, "생산량")) & ";        " & vbCrLf & _
                            "SET @비고           =  '" & SqlStr(fGrid.Item(r, "비고")) & "';  " & vbCrLf & _
                            "SET @특이사항       =  '" & SqlStr(fGrid.Item(r, "특이사항")) & "';  " & vbCrLf & _
                            "SET @의뢰번호   =  '" & SqlStr(fGrid.Item(r, "의뢰번호")) & "';  " & vbCrLf & _
                            "SET @의뢰량         =  " & SqlNum(fGrid.Item(r, "의뢰량")) & ";        " & vbCrLf

                '-- 서브 테이블 인서트 구문
                Sql = Sql & "INSERT INTO [생산-sub]                                            " & vbCrLf
                Sql = Sql & "    (                                                          " & vbCrLf
                Sql = Sql & "     [Serial No]                                               " & vbCrLf
                Sql = Sql & "     , 품목코드                                              " & vbCrLf
                Sql = Sql & "     , 생산량                                                " & vbCrLf
                Sql = Sql & "     , 비고                                                  " & vbCrLf
                Sql = Sql & "     , 특이사항                                              " & vbCrLf
                Sql = Sql & "     , 의뢰번호                                          " & vbCrLf
                Sql = Sql & "     , 의뢰량                                                " & vbCrLf
                Sql = Sql & "    )                                                          " & vbCrLf
                Sql = Sql & "    VALUES                                                     " & vbCrLf
                Sql = Sql & "    (                                                          " & vbCrLf
                Sql = Sql & "        @NEW_SLIP_NO                                           " & vbCrLf
                Sql = Sql & "       ,@품목코드                                              " & vbCrLf
                Sql = Sql & "       ,@생산량                                                " & vbCrLf
                Sql = Sql & "       ,@비고                                                  " & vbCrLf
                Sql = Sql & "       ,@특이사항                                              " & vbCrLf
                Sql = Sql & "       ,@의뢰번호                                          " & vbCrLf
                Sql = Sql & "       ,@의뢰량                                                " & vbCrLf
                Sql = Sql & "    );                                                         " & vbCrLf
            Next
            ' The final SELECT returns the number assigned to the slip as the batch's result.
            Sql = Sql & "SELECT @NEW_SLIP_NO;                                           " & vbCrLf
            MakeSqlNew = Sql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlNew = ""
        End Try

        Debug.Print(Sql)
    End Function

    ''' <summary>
    ''' Builds one batch that keeps the slip number from lblSlipCode and updates the master fields.
    ''' It then deletes every existing [생산-sub] row of that slip, one by one through a cursor, and
    ''' inserts the current grid rows afresh. A row removed in the grid thus disappears from the
    ''' table, and edited rows are written again in full.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim Sql As String = ""


        MakeSqlUpdate = ""
        Try
            Sql = Sql & "-- 변수 선언 시작                                                                        " & vbCrLf
            Sql = Sql & "DECLARE @UPDATE_SLIP_NO      NVARCHAR(50)                                                " & vbCrLf
            Sql = Sql & "DECLARE @생산일              DATETIME                                                    " & vbCrLf
            Sql = Sql & "DECLARE @부서ID              NVARCHAR(50)                                                " & vbCrLf
            Sql = Sql & "DECLARE @생산의뢰전표번호    NVARCHAR(50)                                                " & vbCrLf
            Sql = Sql & "-- 변수 선언 끝                                                                          " & vbCrLf
            Sql = Sql & "SET @UPDATE_SLIP_NO       = '" & SqlStr(lblSlipCode.Text.Trim) & "'                              " & vbCrLf
            Sql = Sql & "SET @생산일               = '" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'             " & vbCrLf
            Sql = Sql & "SET @부서ID               = '" & SqlStr(cboDeptName.SelectedValue.ToString.Trim) & "'            " & vbCrLf
            Sql = Sql & "SET @생산의뢰전표번호     = '" & SqlStr(Trim(txtRequestSlipNo.Text.Trim)) & "'                   " & vbCrLf
            Sql = Sql & "-- 전표 번호 만들기 끝...                                                                " & vbCrLf
            '-- 마스터 테이블 
            Sql = Sql & "UPDATE  [생산]                                                                           " & vbCrLf
            Sql = Sql & "   set                                                                                   " & vbCrLf
            Sql = Sql & "      생산일             = @생산일                                                       " & vbCrLf
            Sql = Sql & "     ,부서ID             = @부서ID                                                       " & vbCrLf
            Sql = Sql & "     ,생산의뢰전표번호   = @생산의뢰전표번호                                             " & vbCrLf
            ' 비고 is inlined as a literal instead of going through a variable, with the same SqlStr
            ' escaping.
            Sql = Sql & "     ,비고               = '" & SqlStr(Trim(txtRemark.Text.Trim)) & "'                           " & vbCrLf
            Sql = Sql & "WHERE                                                                                    " & vbCrLf
            Sql = Sql & "    [Serial No]         = @UPDATE_SLIP_NO                                                " & vbCrLf

            '-- 디테일 테이블 
            '-------------------------------------------------
            '-- 디테일 리스트 삭제 쿼리 
            '-------------------------------------------------
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                          " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "DECLARE @SlipNo          nvarchar(50)                                                    " & vbCrLf
            Sql = Sql & "DECLARE @SlipSubNo       int                                                             " & vbCrLf
            Sql = Sql & "DECLARE @품목코드       nvarchar(50)	                                                    " & vbCrLf
            Sql = Sql & "DECLARE @생산량         int	                                                            " & vbCrLf
            Sql = Sql & "DECLARE @비고           nvarchar(50)	                                                    " & vbCrLf
            Sql = Sql & "DECLARE @특이사항       nvarchar(50)	                                                    " & vbCrLf
            Sql = Sql & "DECLARE @의뢰번호       nvarchar(50)	                                                    " & vbCrLf
            Sql = Sql & "DECLARE @의뢰량         int	                                                            " & vbCrLf
            Sql = Sql & "-- 변수 선언 끝                                                                          " & vbCrLf
            '-------------------------------------------------
            '-- 커서 사용 정의 
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "-- 커서 선언 및 사용테이블 정의                                                          " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            ' The cursor selects both the serial and the subkey of the slip's details and deletes
            ' each by that pair, one row per DELETE.
            Sql = Sql & "DECLARE Cur CURSOR FOR                                                                   " & vbCrLf
            Sql = Sql & "SELECT PD.[Serial No] , PD.subkey FROM [생산-sub] as pd                                  " & vbCrLf
            Sql = Sql & "WHERE  PD.[Serial No] = @UPDATE_SLIP_NO;                                                 " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "OPEN Cur;                                       -- 커서 오픈                             " & vbCrLf
            Sql = Sql & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기            " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "WHILE @@FETCH_STATUS = 0                                                                 " & vbCrLf
            Sql = Sql & "BEGIN                                                                                    " & vbCrLf
            Sql = Sql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                         " & vbCrLf
            Sql = Sql & "    DELETE FROM [생산-sub] WHERE [Serial No] = @SlipNo AND [SUBKEY] = @SlipSubNo         " & vbCrLf
            Sql = Sql & "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기           " & vbCrLf
            Sql = Sql & "END                                                                                      " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "CLOSE Cur;                                                                               " & vbCrLf
            Sql = Sql & "DEALLOCATE Cur;                                                                          " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                  " & vbCrLf
            Sql = Sql & "-- 커서 닫고 메모리 해제                                                                 " & vbCrLf
            Sql = Sql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음  " & vbCrLf
            '-------------------------------------------------
            '-- 디테일 삭제 끝 - 삭제 쿼리       : 디테일 삭제 끝... 
            '-------------------------------------------------
            For r = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(r, "품목코드")) Then Continue For
                ' Empty 비고, 특이사항 and 의뢰번호 cells become empty strings, and empty numeric cells
                ' become 0 through SqlNum.
                Sql = Sql & "SET @품목코드       =  '" & SqlStr(fGrid.Item(r, "품목코드")) & "';                                            " & vbCrLf & _
                            "SET @생산량         =  " & SqlNum(fGrid.Item(r, "생산량")) & ";    " & vbCrLf & _
                            "SET @비고           =  '" & SqlStr(IIf(IsNothing(fGrid.Item(r, "비고")), "", fGrid.Item(r, "비고"))) & "';     " & vbCrLf & _
                            "SET @특이사항       =  '" & SqlStr(IIf(IsNothing(fGrid.Item(r, "특이사항")), "", fGrid.Item(r, "특이사항"))) & "';  " & vbCrLf & _
                            "SET @의뢰번호       =  '" & SqlStr(IIf(IsNothing(fGrid.Item(r, "의뢰번호")), "", fGrid.Item(r, "의뢰번호"))) & "';  " & vbCrLf & _
                            "SET @의뢰량         =  " & SqlNum(fGrid.Item(r, "의뢰량")) & ";    " & vbCrLf

                '-- 서브 테이블 인서트 구문
                Sql = Sql & "INSERT INTO [생산-sub]                                                                                 " & vbCrLf
                Sql = Sql & "    (                                                                                                  " & vbCrLf
                Sql = Sql & "       [Serial No]                                                                                     " & vbCrLf
                Sql = Sql & "     , 품목코드                                                                                        " & vbCrLf
                Sql = Sql & "     , 생산량                                                                                          " & vbCrLf
                Sql = Sql & "     , 비고                                                                                            " & vbCrLf
                Sql = Sql & "     , 특이사항                                                                                        " & vbCrLf
                Sql = Sql & "     , 의뢰번호                                                                                        " & vbCrLf
                Sql = Sql & "     , 의뢰량                                                                                          " & vbCrLf
                Sql = Sql & "    )                                                                                                  " & vbCrLf
                Sql = Sql & "    VALUES                                                                                             " & vbCrLf
                Sql = Sql & "    (                                                                                                  " & vbCrLf
                Sql = Sql & "        @UPDATE_SLIP_NO                                                                                " & vbCrLf
                Sql = Sql & "       ,@품목코드                                                                                      " & vbCrLf
                Sql = Sql & "       ,@생산량                                                                                        " & vbCrLf
                Sql = Sql & "       ,@비고                                                                                          " & vbCrLf
                Sql = Sql & "       ,@특이사항                                                                                      " & vbCrLf
                Sql = Sql & "       ,@의뢰번호                                                                                      " & vbCrLf
                Sql = Sql & "       ,@의뢰량                                                                                        " & vbCrLf
                Sql = Sql & "    );                                                                                                 " & vbCrLf
            Next
            ' Returns the unchanged slip number as the batch result, in the same shape as the
            ' insert batch.
            Sql = Sql & "SELECT @UPDATE_SLIP_NO;                                           " & vbCrLf
            MakeSqlUpdate = Sql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlUpdate = ""
        End Try

        Debug.Print(Sql)
    End Function

    ''' <summary>
    ''' Builds a batch that deletes the slip's [생산-sub] rows one at a time by subkey through a
    ''' cursor, then deletes the [생산] master row, and finally selects the slip number. The master
    ''' DELETE runs only after the cursor loop has finished.
    ''' </summary>
    Private Function MakeSqlDelete() As String
        Dim Sql As String = ""


        MakeSqlDelete = ""
        Try
            Sql = Sql & "-- 변수 선언 시작                                                                         " & vbCrLf
            '-------------------------------------------------
            '-- 디테일 리스트 삭제 쿼리 
            '-------------------------------------------------
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "-- 생산디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            Sql = Sql & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            Sql = Sql & "-- 변수 선언 끝                                                                           " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            '-------------------------------------------------
            '-- 커서 사용 정의 
            Sql = Sql & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            ' The cursor's query reads @SlipNo, so it is set before the cursor is declared and
            ' opened.
            Sql = Sql & "SET @SlipNo = '" & SqlStr(lblSlipCode.Text.Trim) & "';                                            " & vbCrLf
            Sql = Sql & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            Sql = Sql & "SELECT SD.subkey                    FROM [생산-sub] as sd                                 " & vbCrLf
            Sql = Sql & "WHERE  SD.[Serial No] = @SlipNo                                                           " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            Sql = Sql & "FETCH NEXT FROM Cur INTO @SlipSubNo;            -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            Sql = Sql & "BEGIN                                                                                     " & vbCrLf
            Sql = Sql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            Sql = Sql & "    DELETE FROM [생산-sub]  WHERE [Serial No] = @SlipNO AND [SUBKEY] = @SlipSubNo         " & vbCrLf
            Sql = Sql & "	FETCH NEXT FROM Cur	INTO @SlipSubNo;            -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            Sql = Sql & "END                                                                                       " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "CLOSE Cur;                                                                                " & vbCrLf
            Sql = Sql & "DEALLOCATE Cur;                                                                           " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf
            '-------------------------------------------------
            '-- 디테일 삭제 끝 - 삭제 쿼리        
            '-------------------------------------------------
            '-- 생산마스터 테이블에서 삭제 처리 쿼리 
            Sql = Sql & "-- 생산마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "DELETE FROM [생산]  WHERE [Serial No] = @SlipNO                                           " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            ' PRINT only sends an informational message; the value handed back comes from the
            ' final SELECT.
            Sql = Sql & "PRINT @SlipNo + ' 생산 전표 삭제됨..'                                                     " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            Sql = Sql & "-----------------------------------------------------------------------                   " & vbCrLf
            Sql = Sql & "SELECT @SlipNo;                                           " & vbCrLf
            MakeSqlDelete = Sql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlDelete = ""
        End Try

        Debug.Print(Sql)
    End Function

    ''' <summary>
    ''' On entering the grid, moves the cursor to the first data row if it was on the header, and
    ''' never leaves it left of 품명, so entry starts at the item name.
    ''' </summary>
    Private Sub fGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Enter
        If fGrid.Row < 1 Then '-- 앞에서 엔터는 첫번째 행으로 이동..
            fGrid.Row = 1
        End If
        If fGrid.Col < fGrid.Cols("품명").Index Then
            fGrid.Col = fGrid.Cols("품명").Index
        End If
    End Sub

    ''' <summary>
    ''' Fills cboDeptName from the [부서ID] table ordered by id, with a 미지정 entry of value -1 placed
    ''' first. The combo gets its data source and layout only when the query returns rows: the value
    ''' column is hidden and the display column sized to the combo width minus 20. With no rows or
    ''' an error, the combo stays unbound.
    ''' </summary>
    Private Sub ComboSetup()
        Dim Sql As String
        Dim ArrList As New ArrayList()

        Sql = "SELECT                                  " & vbCrLf
        Sql = Sql & "     부서.[부서id] AS 부서코드 " & vbCrLf
        Sql = Sql & "    ,부서.[부서명] AS 부서명   " & vbCrLf
        Sql = Sql & "FROM                           " & vbCrLf
        Sql = Sql & "     [부서ID] AS 부서          " & vbCrLf
        Sql = Sql & "ORDER BY                       " & vbCrLf
        Sql = Sql & "    부서.[부서id]              " & vbCrLf

        Try
            Select Case RunQrySelect(Sql, OleRdr)
                Case 0 '--해당 값이 존재하지 않음
                    OleRdr.Close()
                    Exit Try
                Case 1
                    ' Putting the placeholder at index 0 lets SlipInit and btnRequestSlipNo_Click
                    ' use SelectedIndex 0, and InputDataOK use value -1, to mean no department.
                    ArrList.Add(New ClsComboDataSource("-1", "미지정"))
                    While OleRdr.Read
                        ArrList.Add(New ClsComboDataSource(OleRdr.Item("부서코드"), OleRdr.Item("부서명")))
                    End While
                    OleRdr.Close()
                    cboDeptName.ValueMember = "CboValue"
                    cboDeptName.DisplayMember = "CboDisplay"
                    cboDeptName.DataSource = ArrList
                    cboDeptName.Splits(0).DisplayColumns("CboValue").Visible = False
                    cboDeptName.Splits(0).DisplayColumns("CboDisplay").Width = cboDeptName.Width - 20
                    cboDeptName.ColumnHeaders = False
                    Try
                        cboDeptName.SelectedIndex = 0
                    Catch ex As Exception
                    End Try
                Case -1
                    OleRdr.Close()
                    Exit Try
                Case Else
                    OleRdr.Close()
                    Exit Try
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the department value on entry for comparison when the combo is validated.
    ''' </summary>
    Private Sub cboSite_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDeptName.Enter
        StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue
    End Sub

    ''' <summary>
    ''' Leaving the combo with a different department switches the mode to new input or modify,
    ''' depending on whether a slip number is loaded.
    ''' </summary>
    Private Sub cboLogis_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboDeptName.Validating
        If StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue Then Exit Sub
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If
    End Sub

    ''' <summary>
    ''' Requires a department, then opens the request-slip finder. When a slip is chosen, the user
    ''' decides whether its lines are appended after the current rows (Yes), replace them (No), or
    ''' are not loaded (Cancel, the default). txtRequestSlipNo then receives the request slip
    ''' number, or an empty string if the load found nothing.
    ''' </summary>
    Private Sub btnRequestSlipNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestSlipNo.Click
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If

        If cboDeptName.SelectedIndex = 0 Then
            MessageBox.Show("생산부서가 선택되지 않았습니다." & vbCrLf & vbCrLf & _
                "먼저 생산부서를 선택하세요.", _
                "생산부서 선택 확인", MessageBoxButtons.OK)
            cboDeptName.Focus()
            Exit Sub
        End If

        ' Both exchange buffers are cleared, so an empty ReciveValue1 after the dialog reliably
        ' means nothing was picked.
        InitReciveValue()
        InitSendValue()
        fmFindProductionRequestByClientNo.ShowDialog()
        If ReciveValue1 = "" Then Exit Sub '--코드가 선택되지 않았으면 취소  
        Select Case MessageBox.Show("전표의 마지막줄에 추가 - (예)" & vbCrLf & vbCrLf & _
                                    "전표의 전체 입력값 지우고 새로 추가 - (아니오)" & vbCrLf & vbCrLf & _
                                    "불러오기 취소는 (취소) 버튼을 누르세요.", _
                                    "추가 방법 확인", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)

            Case Windows.Forms.DialogResult.Yes
                txtRequestSlipNo.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddLast)
            Case Windows.Forms.DialogResult.No
                txtRequestSlipNo.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddNew)
            Case Windows.Forms.DialogResult.Cancel
                Exit Select
        End Select

    End Sub

    ''' <summary>
    ''' Reads the request slip's [생산의뢰-SUB] lines ordered by SUBKEY and writes each into the grid's
    ''' last row with 생산량 0 and an empty 특이사항, adding a new blank row after each. Returns ReqSlipNo
    ''' only when rows were loaded. No rows, a failed query or an exception all return an empty
    ''' string.
    ''' </summary>
    Private Function AddLoadRequestSlip(ByVal ReqSlipNo As String, ByVal LoadType As SlipListAddType) As String
        AddLoadRequestSlip = ""
        Dim Sql As String = "SELECT                                                                 " & vbCrLf
        Sql = Sql & "     생산의뢰서브.CODE              AS 품목코드               " & vbCrLf
        Sql = Sql & "    ,품목.품명                      AS 품명                   " & vbCrLf
        Sql = Sql & "    ,생산의뢰서브.Number            AS 의뢰번호           " & vbCrLf
        ' ISNULL gives 의뢰량 0 and 비고 '' for missing values, so those grid cells never receive
        ' DBNull.
        Sql = Sql & "    ,ISNULL(생산의뢰서브.수량,0)    AS 의뢰량                 " & vbCrLf
        Sql = Sql & "    ,ISNULL(생산의뢰서브.비고,'')   AS 비고                   " & vbCrLf
        Sql = Sql & "FROM                                                          " & vbCrLf
        Sql = Sql & "    [생산의뢰-SUB] AS 생산의뢰서브 LEFT JOIN 품목코드 AS 품목 " & vbCrLf
        Sql = Sql & "    ON 생산의뢰서브.CODE = 품목.품목코드                      " & vbCrLf
        Sql = Sql & "WHERE                                                         " & vbCrLf
        Sql = Sql & "    NUMBER = '" & SqlStr(ReqSlipNo) & "'                              " & vbCrLf
        Sql = Sql & "ORDER BY                                                      " & vbCrLf
        Sql = Sql & "    SUBKEY                                                    " & vbCrLf

        Try
            Select Case RunQrySelect(Sql, OleRdr)
                Case 0 '--해당 값이 존재하지 않음
                    OleRdr.Close()
                    Exit Try
                Case 1
                    ' AddNew rebuilds the grid as the header plus one blank row. AddLast adds a
                    ' row only when the last row already holds an item, so appending reuses an
                    ' empty trailing row instead of leaving a gap.
                    If LoadType = SlipListAddType.AddNew Then
                        fGrid.Rows.Count = 1          '--헤더를 제외한 나머지 행 삭제..                                
                        fGrid.Clear(ClearFlags.Content)
                        fGrid.Rows.Add()
                    ElseIf Not IsNothing(fGrid.Item(fGrid.Rows.Count - 1, "품목코드")) Then
                        fGrid.Rows.Add()
                    End If
                    Do While OleRdr.Read
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "의뢰번호") = OleRdr.Item("의뢰번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "의뢰량") = OleRdr.Item("의뢰량")
                        fGrid.Item(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        ' 생산량 starts at 0, so InputDataOK rejects the save until each loaded line
                        ' gets a quantity, for example through ProductionRequestComplete.
                        fGrid.Item(fGrid.Rows.Count - 1, "생산량") = 0
                        fGrid.Item(fGrid.Rows.Count - 1, "특이사항") = ""
                        fGrid.Rows.Add()
                    Loop
                    GridNumbering(fGrid)
                    OleRdr.Close()
                    AddLoadRequestSlip = ReqSlipNo
                Case -1
                    OleRdr.Close()
                    Exit Try
                Case Else
                    OleRdr.Close()
                    Exit Try
            End Select
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Skips read-only columns. Moving right onto a non-editable column jumps one further right,
    ''' and moving left onto a non-editable or hidden column jumps one further left. Setting Col
    ''' raises this event again, so a run of such columns is passed one column at a time.
    ''' </summary>
    Private Sub fGrid_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        If e.NewRange.c1 > e.OldRange.c1 Then
            '-- 새로운 컬럼이 이전컬럼과 크면
            If fGrid.Cols(e.NewRange.c1).AllowEditing = False Then
                fGrid.Col = e.NewRange.c1 + 1
            End If
        ElseIf e.NewRange.c1 < e.OldRange.c1 Then
            If fGrid.Cols(e.NewRange.c1).AllowEditing = False Or _
                fGrid.Cols(e.NewRange.c1).Visible = False Then
                fGrid.Col = e.NewRange.c1 - 1
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' For each data row with a nonzero 의뢰량, copies that value into 생산량. For example, a row with
    ''' 의뢰량 40 and 생산량 0 ends with 생산량 40.
    ''' </summary>
    Private Sub ProductionRequestComplete()
        Dim r As Integer
        For r = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid.Item(r, "의뢰량")) Then Continue For
            ' Rows whose 의뢰량 is zero are skipped as well, so any 생산량 typed on them is kept.
            If fGrid.Item(r, "의뢰량") = 0 Then Continue For
            fGrid.Item(r, "생산량") = fGrid.Item(r, "의뢰량")
        Next
    End Sub

    ''' <summary>
    ''' Restores the normal colour on leaving either text box, pairing with the focus colour set on
    ''' GotFocus.
    ''' </summary>
    Private Sub txtRequestSlipNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRequestSlipNo.LostFocus, txtRemark.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Toggles the day list between 70% of the form height and its designer height. For example, a
    ''' form 800 pixels high gives a list 560 pixels high.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig = False Then
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If

    End Sub

    ''' <summary>
    ''' Switches input to Hangul whenever a grid cell is entered, so item names can be typed without
    ''' toggling the IME by hand.
    ''' </summary>
    Private Sub fGrid_EnterCell(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        If fGrid.ImeMode <> Windows.Forms.ImeMode.Hangul Then fGrid.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

End Class
