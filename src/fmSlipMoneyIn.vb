' Runs a money-in slip screen: a header with client, memo and slip date, a grid of payment-kind
' lines, and a day list of the slips saved on the chosen date. Changing the date refills the day
' list, which loads its first slip; picking a day-list row clears the form with SlipInit and then
' fills the header from that row and the lines from a query. Saving runs InputDataOK, then
' SaveSlip sends one T-SQL batch built by MakeSqlNew or MakeSqlUpdate; deleting sends the batch
' from MakeSqlDelete. Cell and text values enter the SQL text through SqlText and SqlNumber.
' Shared state includes StartEditValue, the day-list height toggle, and global values passed to
' and from the client search dialog and the menu that opens the form.
#Region " Imports "

#End Region
#Region " Option "
Option Explicit On
#End Region
#Region " AboutThis "
' LightERP 전표
'
'
#End Region
''' <summary>
''' lblSlipCode holds the loaded slip number and decides the mode of the form: empty means the lines
''' on screen are a new slip, so saving inserts; non-empty means saving updates that slip and
''' deleting is allowed. SlipInit empties it, and ReloadSlipHeader fills it from the day list.
''' </summary>
Public Class fmSlipMoneyIn

#Region " Windows 기본 코드  -----------------------------"
    ''' <summary>
    ''' Holds the value a grid cell or a text box had when editing began. fGrid_StartEdit sets it
    ''' for grid cells and txtClientName_Enter for the two text boxes; txtClientName_Validating
    ''' compares the new client text with it to skip the search when nothing changed, and restores
    ''' it when the search returns no choice.
    ''' </summary>
    Dim StartEditValue As String = ""                       '    Grid Cell's Value When Entering the Start Edit Mode
#End Region

#Region "INPUT DATA CHECK"
    ''' <summary>
    ''' Checks the slip before saving and returns True only when every check passes. The checks run
    ''' in order: a client code is present, the grid has at least one filled line, each line has
    ''' both kind and amount, no line has a zero amount, and the grid total is not zero. The first
    ''' failing check shows its message and returns False, so the user fixes one problem at a time.
    ''' It also writes the recomputed total into c1lblSlipTotal as a side effect.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim res As Boolean = False

        Dim r As Integer
        Dim i As Integer
        Dim dt1 As DateTime

        Dim NoErr As Boolean = True
        Dim IsAllNull As Boolean = False                        ' 테스트용 변수 - 입력된 라인이 0(줄)이면 True
        res = False

        ' Trimming first means a client code made only of spaces counts as empty in the test
        ' below.
        lblClientCode.Text = Trim(lblClientCode.Text)
        txtSlipMemo1.Text = Trim(txtSlipMemo1.Text)

        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Return res
        End If

        '---------------------------------------------------------------------------------
        ' 해당 전표에 하나 이상의 내역거래가 입력되어 있는지 체크하는 루틴
        '---------------------------------------------------------------------------------
        Try
            ' Row 0 is the header, so a count of 2 means exactly one line; if that line has no
            ' kind, nothing was entered. With several blank lines this test does not fire, but the
            ' zero-total check at the end still rejects the slip. The Try keeps a missing column
            ' from stopping the check.
            If fGrid.Rows.Count = 2 And IsNothing(fGrid(1, "금종명")) Then
                NoErr = False
                MessageBox.Show("거래내역이 없습니다. 최소 한건 이상의 거래내역을 입력하세요." _
                                + vbCrLf + vbCrLf + "내역을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return res
            End If
        Catch ex As Exception

        End Try

        '-----------------------------------------------------------------------------------------
        ' 그리드에서 선택된 거래내역에 금액이 없으면 파일저장을 금지시킨다. - 입금은 0원이 있어야한다.
        '-----------------------------------------------------------------------------------------
        For r = 1 To fGrid.Rows.Count - 1
            ' Each line is checked by three tests in turn. The blank line kept at the bottom of
            ' the grid passes all three, because its kind and amount are both empty, so it never
            ' blocks a save.
            Try
                ' VB And does not short-circuit, so both cells are read on every line; a line with
                ' a kind but no amount is reported here before the zero test below sees it.
                If Not IsNothing(fGrid.Item(r, "금종명")) And IsNothing(fGrid.Item(r, "입금액")) Then
                    NoErr = False
                    MessageBox.Show("금종만 입력하실 수 없습니다. 금액을 입력하세요." _
                                    + vbCrLf + vbCrLf + "금액을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return res
                End If
            Catch ex As Exception
            End Try

            '-----------------------------------------------------------------------------------------
            ' 그리드에서 선택된 거래내역에 금액이 0원 거래내역이 입력이 되지않게 처리한다
            '-----------------------------------------------------------------------------------------
            Try
                ' Rejects a line whose amount is zero, for example a line with a kind and an
                ' amount of 0. Any exception while comparing is swallowed and the loop moves on to
                ' the next test.
                If Not IsNothing(fGrid.Item(r, "금종명")) And fGrid.Item(r, "입금액") = 0 Then
                    NoErr = False
                    MessageBox.Show("0원을 입력하실 수 없습니다. 금액을 입력하세요." _
                                    + vbCrLf + vbCrLf + "전표를 저장할 수 없습니다.", "내역 에러", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return res
                End If
            Catch ex As Exception
            End Try

            '-------------------------------------------------------------------------------------------------
            ' 그리드에서 선택된 거래내역에 금종만 있고 금액이 없는 거래내역은 파일 저장을 금지한다.
            '-------------------------------------------------------------------------------------------------
            Try
                ' The reverse case: an amount typed on a line with no kind is rejected, since
                ' MakeSqlNew and MakeSqlUpdate skip lines without a kind and the amount would be
                ' lost.
                If IsNothing(fGrid.Item(r, "금종명")) And Not IsNothing(fGrid.Item(r, "입금액")) Then
                    NoErr = False
                    MessageBox.Show("금액만 입력하실 수 없습니다." _
                                    + vbCrLf + vbCrLf + "금종을 입력하지 않고 전표를 저장할 수 없습니다.", "내역 에러", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return res
                End If
            Catch ex As Exception
            End Try


        Next

        '      ' 그리드에서 계산된 값을 입력에 사용하는 값으로 넣어줌-
        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("입금액").Index)

        ' A total of zero is rejected even when each line passed, for example lines of 5000 and
        ' -5000 summing to 0, or a grid with two blank lines where the first check was skipped.
        If c1lblSlipTotal.Value = 0 Then
            NoErr = False
            MessageBox.Show("* 전표 총액이 0원입니다. 0원을 입금하실 수 없습니다.", "금액 에러", _
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            res = True
        End If

        Return res
    End Function
#End Region

#Region "Delete Slip"
    ''' <summary>
    ''' Builds the delete batch with MakeSqlDelete, runs it, and returns True only when RunQryInsert
    ''' returns 0. btnDelete_Click shows the success or failure message based on this result.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        Dim res As Boolean = False

        Dim sql As String = ""
        Dim RowsEffected As Integer

        sql = MakeSqlDelete()
        Debug.Print(sql)

        Try
            RowsEffected = RunQryInsert(sql)
            ' A return of -1 leaves the result False without a message here; 0 is taken as
            ' success; any other count shows a stop message and also returns False.
            Select Case RowsEffected
                Case -1
                    '접속 또는 SQL구문에 오류가 있을때 FUNCTION은 -1값을 반환한다.
                Case 0
                    res = True                            ' Update 처리된 ROW 없음.
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return res
    End Function
#End Region

#Region "SAVE SLIP"
    ''' <summary>
    ''' Builds the insert or update batch for the given save type and runs it, returning True only
    ''' when RunQryInsert returns 0. Callers must run InputDataOK first, because the SQL builders
    ''' read the grid as it is and do no checks of their own.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        Dim res As Boolean = False

        Dim sql As String = ""
        Dim RowsEffected As Integer
        Dim Description As String

        RowsEffected = 1                                                ' 결과 리턴용 변수.

        Select Case st
            Case EnumSaveType.TypeNewSave
                sql = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                sql = MakeSqlUpdate()
        End Select

        Debug.Print(sql)

        ' Only updates ask for confirmation, and the default button is Cancel, so pressing Enter
        ' on the dialog does not overwrite the saved slip.
        If st = EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" + vbNewLine + vbNewLine + "수정사항은 복구되지 않습니다.", "업데이트 확인", _
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                ' Leaving here returns False, so btnSave_Click neither reloads nor clears the form
                ' and the edits stay on screen.
                Exit Function
            End If
        End If


        Try
            RowsEffected = RunQryInsert(sql)
            ' Same result mapping as DeleteSlip: -1 stays False silently, 0 counts as success, any
            ' other count shows a message and returns False.
            Select Case RowsEffected
                Case -1
                    '접속 또는 SQL구문에 오류가 있을때 FUNCTION은 -1값을 반환한다.
                Case 0
                    res = True                            ' Update 처리된 ROW 없음.
                    Debug.Print(ReciveValue1)
                    Exit Select
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return res
    End Function
#End Region

#Region " 내역 GRID 관련 PROCEDURE --------------------------------------------------------"
    ''' <summary>
    ''' Recomputes the slip total after any cell change, so c1lblSlipTotal follows the amount column
    ''' while the user types. A change made before a client is chosen sends focus back to the client
    ''' box with an error and leaves the total unchanged.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        ' ReloadSlipData sets the client code in ReloadSlipHeader before ReloadSlipDetail writes
        ' cells, so this guard does not fire while a saved slip is being loaded.
        If lblClientCode.Text.Trim = "" Then
            txtClientName.Focus()
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            CalcGridRow(e.Row)
        Catch ex As Exception
        End Try

        '----------------------------------------------------------------------------------------------------------------        
        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("입금액").Index)
    End Sub
    ''' <summary>
    ''' Records the cell value when editing starts, shared through StartEditValue.
    ''' </summary>
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        StartEditValue = fGrid.GetData(e.Row, e.Col)
        ' An empty cell leaves StartEditValue as Nothing, so ToString throws and only the
        ' exception message is printed.
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
#End Region

#Region " txtClientName 관련 윈도우 EVENT PROCEDURE --------------------------------------------------------"
    ''' <summary>
    ''' Makes Enter act like Tab in the date picker and the client name box. SelectNextControl moves
    ''' forward among tab-stop controls, including nested ones, and wraps at the end.
    ''' </summary>
    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtSlipDate.KeyPress, txtClientName.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            ' Marking the key handled first stops the Enter character from reaching the control.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Select Case CType(sender, Control).Name
                Case "dtSlipDate"

                Case "txtClientName"
                    ' After the client name, the grid's current cell is set to the first line's
                    ' kind column so entry can start there.
                    fGrid.Row = 1
                    fGrid.Col = fGrid.Cols("금종명").Index

                Case "cboLogis"

                Case "txtProductionRequest"
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Gives the detail grid its own Enter and Delete behaviour outside edit mode. Enter walks
    ''' right along a line and then down, adding a new line at the bottom; Delete removes the
    ''' selected lines after confirmation and recomputes the total.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")

        Dim lc As Integer = 0
        Select Case e.KeyCode
            Case Keys.Enter                   '   Grid 에서 엔터키입력시 오른쪽(아래) 로 이동
                ' Suppressing the key stops the grid's own Enter handling, so only the moves below
                ' happen.
                e.SuppressKeyPress = True
                Try
                    ' Past the last column the grid throws IndexOutOfRangeException, and the
                    ' handler below uses that as the signal that the end of the line was reached.
                    fGrid.Col += 1
                Catch ex As System.IndexOutOfRangeException
                    ' A line missing its kind or amount sends the cursor back to its kind column
                    ' instead of down, so the user cannot leave a half-filled line by pressing
                    ' Enter.
                    If IsNothing(fGrid.Item(fGrid.Row, "금종명")) Or IsNothing(fGrid.Item(fGrid.Row, "입금액")) Then
                        fGrid.Col = fGrid.Cols("금종명").Index
                    Else
                        Try
                            ' Moving below the last line throws the same exception, and the
                            ' handler adds a line, selects it and renumbers the grid.
                            fGrid.Row += 1
                        Catch ex1 As System.IndexOutOfRangeException
                            fGrid.Rows.Add()
                            fGrid.Row = fGrid.Rows.Count - 1
                            GridNumbering(fGrid)
                        End Try
                        fGrid.Col = fGrid.Cols("금종명").Index
                    End If
                Catch ex As Exception

                End Try

            Case Keys.Delete    '(2010-06-05추가) --> 델리트 요구
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", _
                       MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    ' A single selected line is removed by the current row; a range is removed as
                    ' a block.
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' If every line was deleted only the header row is left, so one blank line is
                    ' restored and initialised to keep the grid enterable and to match the layout
                    ' InputDataOK expects.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If

                    GridNumbering(fGrid)
                    e.Handled = True
                    fGrid.Col = fGrid.Cols("금종명").Index

                    '-----------------------------------------------------------------------------------------------------
                    c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("입금액").Index)

                End If
            Case Else
                ' Any other key re-enables editing, so typing starts an edit in the current cell.
                fGrid.AllowEditing = True

        End Select

    End Sub

    ''' <summary>
    ''' Handles Enter while a cell is in edit mode. Only at the last column does it move: to a new
    ''' line when on the last line, otherwise to the next line's kind column, scrolling the new line
    ''' to the top. In other columns the grid's own Enter handling applies.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Keys.Enter
                ' VB And evaluates both conditions; both must hold, so Enter at the last column of
                ' the last line appends a line and renumbers.
                If fGrid.Row = fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Rows.Add()
                    fGrid.Row = fGrid.Rows.Count - 1
                    GridNumbering(fGrid)
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("금종명").Index
                ElseIf fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    ' Moving down one line from the last column starts the next line at its kind
                    ' column.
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
            Exit Sub

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Saves the text of the client box or memo box when it gains focus, so
    ''' txtClientName_Validating can tell whether the client name was changed.
    ''' </summary>
    Private Sub txtClientName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.Enter, txtSlipMemo1.Enter

        StartEditValue = CType(sender, TextBox).Text.ToString

    End Sub

    ''' <summary>
    ''' When the client name is changed and focus leaves the box, looks up the client through a
    ''' search dialog. Blank text clears the whole slip; a choice from the dialog fills the name and
    ''' code; no choice restores the old name.
    ''' </summary>
    Private Sub txtClientName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating
        Select Case CType(sender, TextBox).Name.ToString
            Case "txtClientName"
                ' Unchanged text skips the search, so tabbing through the box does not reopen the
                ' dialog.
                If StartEditValue = txtClientName.Text.Trim Then Exit Sub

                ' Erasing the client name resets the entire slip with SlipInit, not just the
                ' client fields, including any lines already entered.
                If txtClientName.Text.Trim = "" Then
                    SlipInit()
                Else
                    InitReciveValue()
                    Try
                        ' The typed text goes to the dialog through SendValue1, and the chosen
                        ' code and name come back in ReciveValue1 and ReciveValue2.
                        SendValue1 = txtClientName.Text.Trim
                        fmSlipFindClientMech.ShowDialog()
                        ' An empty ReciveValue1 means nothing was picked; the previous name is put
                        ' back.
                        If ReciveValue1 = "" Then
                            txtClientName.Text = StartEditValue
                            ' For a new slip the code is also cleared, so InputDataOK then refuses
                            ' to save; a loaded slip keeps its code.
                            If lblSlipCode.Text = "" Then lblClientCode.Text = ""
                        Else
                            txtClientName.Text = ReciveValue2
                            lblClientCode.Text = ReciveValue1
                            e.Cancel = False
                            ReloadMisuMiju(ReciveValue1)
                        End If
                    Catch ex As Exception
                    End Try
                End If

            Case "txtProductionRequest"

            Case Else

        End Select
    End Sub

#Region " MENU 모듈 등에서 폼을 CALL 하였을 경우 해당 SLIP_NO, KEY 값을 받아 초기화 처리용 VALUE ---------"
    ''' <summary>
    ''' Entry point used when another screen opens this form with preset values in global variables.
    ''' A client code starts a new slip for that client; otherwise a slip number and date load that
    ''' slip and, if a line key is given, select that line. All the globals are cleared at the end.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If formSendKey <> "" Then                      ' 전역변수 formSendKey값이 공백이 아니면 거래처코드를 받은것임.
            btnNew_Click(sender, e)
            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName
            txtClientName.Focus()
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        ElseIf formSendSlipNo <> "" Then               ' 전역변수 formSendSlipNo값이 공백이 아니면 전표번호를 받은것임.
            ' Setting the date fires dtSlipDate_ValueChanged when the date differs, which refills
            ' the day list before the slip is searched for in it.
            dtSlipDate.Value = CDate(formSendSlipDate)
            ' Searches the slip-number column of the day list from row 1 for an exact,
            ' case-sensitive match, wrapping at the end, and makes that row current before loading
            ' it.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("입금전표번호").Index, True, True, True)
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                ' Finds the requested line by its subkey in the detail grid and focuses the grid
                ' so that line is shown.
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            End If

        End If

        ' Clearing every value means a later call without new values does nothing instead of
        ' reopening the last slip or client.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
    End Sub
#End Region

#Region " KEY CONTROL PROCEDURE (펑션키를 이용한 폼제어) -------------------------------------------------"
    ''' <summary>
    ''' Form-level shortcuts: F3 starts a new slip, F5 saves, F9 deletes, F11 reloads the current
    ''' day-list row, and Alt with Left, Right, Up, Down or Home moves the slip date by a day, a
    ''' month or to today. Each date move focuses the day list before calling the button handler.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim continueInput
        Dim dontcare

        Select Case e.KeyCode
            Case Keys.F11 And e.Control

            Case Keys.F2
                '주기능
                Exit Sub
            Case Keys.F3                ' 새로 작성
                btnNew_Click(sender, e)
            Case Keys.F5               '   신규 추가 또는 수정 저장 처리
                ' Save and delete through the keyboard follow the button state, so a disabled
                ' button cannot be bypassed with F5 or F9.
                If Not btnSave.Enabled Then Exit Sub
                continueInput = True
                btnSave_Click(sender, e)
                continueInput = False
            Case Keys.F9                ' 삭제 처리 버튼 클릭
                If Not btnDelete.Enabled Then Exit Sub
                continueInput = True
                btnDelete_Click(sender, e)
                continueInput = False
            ' F11 focuses the day list and loads whichever row is current there.
            Case Keys.F11
                dontcare = False
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            Case Keys.F12
                Exit Sub

            Case Keys.Left      'Move To Prev Day !
                ' Only Alt combinations are taken; plain arrow keys are left to the focused
                ' control.
                If e.Alt = True Then
                    e.Handled = True
                    fGridDayList.Focus()
                    btnPrevDay_Click(sender, e)
                End If

            Case Keys.Right      'Move To Next Day !
                If e.Alt = True Then
                    e.Handled = True
                    fGridDayList.Focus()
                    btnNextDay_Click(sender, e)
                End If

            Case Keys.Up        'Move To Prev Month !
                If e.Alt = True Then
                    e.Handled = True
                    fGridDayList.Focus()
                    btnPrevMonth_Click(sender, e)
                End If

            Case Keys.Down   'Move To Next Month !
                If e.Alt = True Then
                    e.Handled = True
                    fGridDayList.Focus()
                    btnNextMonth_Click(sender, e)
                End If

            Case Keys.Home   'Move To Today !
                If e.Alt = True Then
                    e.Handled = True
                    fGridDayList.Focus()
                    btnToDay_Click(sender, e)
                End If

            Case Else

        End Select
    End Sub
#End Region

#Region "SAVE DELETE BUTTON CLICK"
    ''' <summary>
    ''' Needs the add permission; clears the form with SlipInit and puts the cursor in the client
    ''' box for a new slip.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_입금_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        SlipInit()
        txtClientName.Focus()

    End Sub

    ''' <summary>
    ''' Validates and saves the slip on screen. A non-empty slip number means update and needs the
    ''' modify permission; otherwise it is a new slip and needs the add permission. On success the
    ''' day list is refilled and the form cleared for the next entry.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim st As EnumSaveType

        ' Moving focus to the button ends any open grid or text-box edit before InputDataOK checks
        ' and SaveSlip builds the SQL from the grid.
        btnSave.Focus()
        If Not InputDataOK() Then Exit Sub

        ' InputDataOK runs before the permission check, so a user without the permission still
        ' sees input errors first.
        If lblSlipCode.Text.Trim <> "" Then
            If UserPermission.P_SLIP_입금_MOD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                ' ReloadDailyLIst loads the day's first slip, and SlipInit right after clears it
                ' again, leaving an empty form with the refreshed list.
                ReloadDailyLIst()
                SlipInit()
                txtClientName.Focus()
            End If
        Else
            If UserPermission.P_SLIP_입금_ADD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If SaveSlip(EnumSaveType.TypeNewSave) Then
                ReloadDailyLIst()
                SlipInit()
                txtClientName.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs the delete permission and a loaded slip, then asks for confirmation with Cancel as the
    ''' default button. On success the form is cleared and the day list refilled, which loads that
    ''' day's first remaining slip if there is one.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If UserPermission.P_SLIP_입금_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        btnDelete.Focus()
        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If lblSlipCode.Text = "" Then Exit Sub
            ' The default button is Cancel, so pressing Enter on this dialog does not delete.
            If MessageBox.Show("전표번호 : " + lblSlipCode.Text + " 를 삭제 하시겠습니까?" + vbNewLine + vbNewLine + "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" _
                 + vbNewLine + vbNewLine + "주 의 : 삭제시 미수금의 변동있습니다!!!", "경고: 삭제 확인", _
                    MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                ' Order matters: SlipInit runs before ReloadDailyLIst here, unlike in
                ' btnSave_Click, so the refreshed list can show its first slip instead of leaving
                ' the form blank.
                If DeleteSlip() Then
                    SlipInit()
                    ReloadDailyLIst()
                    txtClientName.Focus()
                    MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' When the day list is enlarged, the first press only restores its height; the next press
    ''' disposes the form. Shares DayListHeightIsBig and DayListHeight with gbDayList_DoubleClick.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            MyBase.Dispose()
        End If


    End Sub

#Region " DAY LIST GRID 출력 및 클릭 PROCEDURE--------------------------"
    ''' <summary>
    ''' Loads the slip on the clicked day-list row; a row below 1 is the header or no selection and
    ''' is ignored.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If fGridDayList.Row < 1 Then
            Exit Sub
        End If
        ReloadSlipData(fGridDayList.Row)
    End Sub
#End Region

    ''' <summary>
    ''' Every date change, from the picker, the spin buttons or the keyboard shortcuts, refills the
    ''' day list for the new date.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub

#Region " 날자 변경 SPIN BTN 이벤트 PROCEDURE "
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths keeps the day number when it can and otherwise uses the last day of the target
        ' month, so a 31st moved into a 30-day month becomes the 30th.
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        dtSlipDate.Value = DateAndTime.Now
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(+1)
    End Sub
#End Region

    ''' <summary>
    ''' Reloads the slip when the current day-list row changes. The form is cleared first in every
    ''' case; a new slip is loaded only when both the old and the new ranges are valid, so moving
    ''' from no selection leaves the form empty here.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Try
            SlipInit()
            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                ReloadSlipData(e.NewRange.r1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblSlipCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSlipCode.TextChanged

    End Sub

#Region " 전표 관련 변수 초기화 (새로 작성시 사용되는 PROCEDURE) "
    ''' <summary>
    ''' Resets the form to an empty new slip: the grid keeps only its header plus one blank line,
    ''' all header fields and totals are cleared, and save and client entry are enabled again. Every
    ''' load path calls this first so lines from a previous slip never mix with new ones.
    ''' </summary>
    Private Sub SlipInit()
        Dim IsFakeSlip As Object = False
        Dim maxMonth As Integer

        ' A count of 1 keeps only the header row, dropping all lines at once.
        fGrid.Rows.Count = 1                        ' 기존 ROW 모두 삭제...
        fGrid.Clear(CType(4, C1.Win.C1FlexGrid.ClearFlags))
        ' One blank line is added so the grid is ready for entry and InputDataOK's single-line
        ' test has a row to check.
        fGrid.Rows.Add()                            ' 기본 ROW 하나 추가

        lblSlipCode.Text = ""
        txtClientName.Text = ""
        lblClientCode.Text = ""
        txtSlipMemo1.Text = ""
        c1lblCurrentMisu.Value = 0
        c1lblSlipTotal.Value = 0
        ' Clearing lblSlipCode above puts the form back in new-slip mode, where saving inserts.
        btnSave.Enabled = True
        txtClientName.Enabled = True

    End Sub
#End Region

    ''' <summary>
    ''' Sets grid fonts from the registry, points the day-list adapter at the program's connection,
    ''' loads the kind list, fills the day list and records the day-list height.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The font name and size come from registry values, with a default face and size 9 when a
        ' value is absent; both grids use the same settings.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))

        '------------------------------------------------------------------------------
        ' Sub Grid Display
        '------------------------------------------------------
        일입금리스트TableAdapter.ClearBeforeFill = True
        일입금리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString

        ' ComboSetup runs before ReloadDailyLIst so the kind column already has its map when the
        ' first slip's lines are loaded.
        ComboSetup()
        ReloadDailyLIst()
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        ' The starting height is kept so btnExit_Click and gbDayList_DoubleClick can restore it
        ' after the list is enlarged.
        DayListHeight = gbDayList.Height

    End Sub

#Region " DAY LIST LOADING -----------------------------------------------------------------------------"
    Private Sub ReloadDailyLIst()
        ' The date is formatted as yyyy-MM-dd and converted back, which drops the time part, so a
        ' picker value with any time of day selects the whole day. After filling, the first slip
        ' is loaded when the list has rows; otherwise the form is cleared. Errors are only printed
        ' to the debug output.
        Try
            일입금리스트TableAdapter.Fill(Me.LightERPDataSet.일입금리스트, CDate(Format(dtSlipDate.Value, "yyyy-MM-dd").ToString))
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            ' Row 0 is the header, so more than one row means at least one slip that day.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub
#End Region

#Region " SLIP DATA LOAD - 디테일 테이블에서 SQL SELECT 및 변수 초기화 "
    ''' <summary>
    ''' Loads the slip on a day-list row: clears the form, fills the header from the day-list row,
    ''' then loads the lines for that row's slip number.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        SlipInit()
        Try
            ReloadSlipHeader(RowNum)
            ReloadSlipDetail(fGridDayList.Item(RowNum, "입금전표번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
#End Region

#Region " 해당 거래처 미주/미수 재로딩 "
    Private Sub ReloadMisuMiju(ByVal ClientNo As String)
        Dim dblValue As Double
        Try

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " HEADER LOAD -----------------------------------------------------------------------"
    '----------------------------------------------------------------------------
    ' 전표 헤더 전체 SELECT - 조건 Argument String
    '----------------------------------------------------------------------------
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        ' Each header field gets an empty string when its day-list cell is DBNull. VB IIf
        ' evaluates both branches, so both cells are read either way.
        Try
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "입금전표번호")) = True, "", fGridDayList.Item(RowNum, "입금전표번호"))
            txtClientName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체명")) = True, "", fGridDayList.Item(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "매출처코드")) = True, "", fGridDayList.Item(RowNum, "매출처코드"))
            txtSlipMemo1.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "비고")) = True, "", fGridDayList.Item(RowNum, "비고"))
            ' Passes the raw client code cell, which is not checked for DBNull here.
            ReloadMisuMiju(fGridDayList.Item(RowNum, "매출처코드"))

        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Fills the grid with the saved lines of one slip. Each record is written to the last row and
    ''' a new blank row is added after it, so the grid ends with one blank line, the same shape
    ''' SlipInit gives a new slip.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim sql As String
        sql = "SELECT                                                 " + vbCrLf
        sql = sql & "     subkey,                                  " + vbCrLf
        sql = sql & "     [Col No] AS 입금전표번호 ,               " + vbCrLf
        sql = sql & "     [Col-sub].종류ID AS 종류CODE ,           " + vbCrLf
        sql = sql & "     종류CODE.종류  AS 금종명 ,               " + vbCrLf
        sql = sql & "     금액 as 입금액,                          " + vbCrLf
        sql = sql & "     만기일 ,                                 " + vbCrLf
        sql = sql & "     은행,                                    " + vbCrLf
        sql = sql & "     지점,                                    " + vbCrLf
        sql = sql & "     발행자,                                  " + vbCrLf
        sql = sql & "     어음번호                                 " + vbCrLf
        sql = sql & "FROM                                          " + vbCrLf
        sql = sql & "     [Col-sub] left join 종류CODE             " + vbCrLf
        sql = sql & "     ON                                       " + vbCrLf
        sql = sql & "     [Col-sub].종류ID = 종류CODE.종류ID       " + vbCrLf
        sql = sql & "WHERE                                         " + vbCrLf
        ' SqlText doubles any single quote so the slip number stays inside the SQL string literal.
        sql = sql & "     [Col No] =  '" + SqlText(SlipNo) + "'             " + vbCrLf

        Debug.Print(sql.ToString)

        Try

            ' RunQrySelect's return decides the path: 0 only closes the reader, 1 reads the rows,
            ' and -1 or any other value closes the reader and shows a search-failed message.
            Select Case RunQrySelect(sql, OleRdr)
                Case 0
                    OleRdr.Close()
                Case 1
                    While OleRdr.Read
                        ' Writing to Rows.Count - 1 always targets the current blank bottom row,
                        ' which the Add below then pushes up.
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "입금전표번호") = OleRdr("입금전표번호")
                        ' The kind cell receives the kind ID, not the name; the DataMap set in
                        ' ComboSetup shows the matching name in the grid, and the same ID is later
                        ' written back by the SQL builders.
                        fGrid.Item(fGrid.Rows.Count - 1, "금종명") = OleRdr("종류CODE")
                        fGrid.Item(fGrid.Rows.Count - 1, "입금액") = OleRdr("입금액")
                        fGrid.Item(fGrid.Rows.Count - 1, "만기일") = OleRdr("만기일")
                        fGrid.Item(fGrid.Rows.Count - 1, "은행") = OleRdr("은행")
                        fGrid.Item(fGrid.Rows.Count - 1, "지점") = OleRdr("지점")
                        fGrid.Item(fGrid.Rows.Count - 1, "발행자") = OleRdr("발행자")
                        fGrid.Item(fGrid.Rows.Count - 1, "어음번호") = OleRdr("어음번호")

                        fGrid.Rows.Add()
                    End While
                    ' Line numbers are redrawn once, after all rows are in.
                    GridNumbering(fGrid)
                    OleRdr.Close()
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("입금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("입금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        Catch ex As Exception
            MessageBox.Show("입금전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region " SAVE SLIP SQL : 입금전표 - 새로 작성 및 기존 자료에 대한 수정 저장 처리 QUERY "

    ''' <summary>
    ''' Turns any value into SQL string-literal text: concatenating with an empty string makes
    ''' Nothing an empty string, and each single quote is doubled, so it's becomes it''s. Callers
    ''' add the surrounding quotes.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return CStr("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Converts a value to Decimal and prints it with the invariant culture, so the decimal point
    ''' is always a period whatever the Windows regional settings; 12500 becomes 12500 and 1234.5
    ''' becomes 1234.5.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Return CDec(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Builds one batch that picks the next slip number for the slip month, inserts the header row,
    ''' inserts one line row per grid line that has a kind, and finally selects the new number. An
    ''' empty string is returned if building fails.
    ''' </summary>
    Private Function MakeSqlNew() As String
        Dim sqlStr As String
        Dim rtStr As String
        sqlStr = ""

        rtStr = ""
        Try
            sqlStr = sqlStr + "-- 변수 선언 시작                                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @종류ID          NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @금액            INT                                       " + vbCrLf
            sqlStr = sqlStr + "DECLARE @만기일          DATE                                      " + vbCrLf
            sqlStr = sqlStr + "DECLARE @은행            NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @지점            NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @발행자          NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @어음번호        NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "-- 변수 선언 끝                                                    " + vbCrLf
            sqlStr = sqlStr + "SELECT                                                             " + vbCrLf
            ' The number is the two-digit year and month prefix followed by the last sequence plus
            ' one. In T-SQL the two strings concatenate first and adding 1 then converts the
            ' result to a number: prefix 2406 with last sequence 0012 gives 24060012 + 1 =
            ' 24060013, stored back as text.
            sqlStr = sqlStr + "    @NEW_SLIP_NO = '" + Format(dtSlipDate.Value, "yy") + Format(dtSlipDate.Value, "MM") + "' + B.최종발행순번 + 1 --) AS 신규발행순번              " + vbCrLf
            sqlStr = sqlStr + "FROM                                                               " + vbCrLf
            sqlStr = sqlStr + "(                                                                  " + vbCrLf
            sqlStr = sqlStr + "	SELECT                                                            " + vbCrLf
            ' When the month has no slips yet, MAX gives NULL, so the sequence falls back to 0000
            ' and the first slip of that prefix ends in 0001.
            sqlStr = sqlStr + "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번        " + vbCrLf
            sqlStr = sqlStr + "	FROM                                                              " + vbCrLf
            sqlStr = sqlStr + "		(                                                             " + vbCrLf
            sqlStr = sqlStr + "		SELECT MAX([Col No]) 최종전표번호                             " + vbCrLf
            sqlStr = sqlStr + "		FROM   [col-main]                                             " + vbCrLf
            ' The range test on the text number limits the search to the slip month's prefix, from
            ' ending 0000 to ending 9999.
            sqlStr = sqlStr + "		WHERE  [Col No] >= '" + Format(dtSlipDate.Value, "yy") + Format(dtSlipDate.Value, "MM") + "0000'" + vbCrLf
            sqlStr = sqlStr + "		       AND                                                    " + vbCrLf
            sqlStr = sqlStr + "		       [Col No] <= '" + Format(dtSlipDate.Value, "yy") + Format(dtSlipDate.Value, "MM") + "9999'" + vbCrLf
            sqlStr = sqlStr + "		) AS A                                                        " + vbCrLf
            sqlStr = sqlStr + ") AS B;                                                            " + vbCrLf

            sqlStr = sqlStr + "-- 새 전표 번호 만들기 끝...                                       " + vbCrLf
            sqlStr = sqlStr + "INSERT INTO [col-main]                                             " + vbCrLf
            sqlStr = sqlStr + "(                                                                  " + vbCrLf
            sqlStr = sqlStr + "	 [Col No]                                                         " + vbCrLf
            sqlStr = sqlStr + "	,[매출처코드]                                                     " + vbCrLf
            sqlStr = sqlStr + "	,[수금일]                                                         " + vbCrLf
            sqlStr = sqlStr + "	,[비고]                                                           " + vbCrLf
            sqlStr = sqlStr + ")                                                                  " + vbCrLf
            sqlStr = sqlStr + "    Values                                                         " + vbCrLf
            sqlStr = sqlStr + "(                                                                  " + vbCrLf
            sqlStr = sqlStr + "   @NEW_SLIP_NO                                      -- 전표번호              " + vbCrLf
            sqlStr = sqlStr + ",'" + SqlText(lblClientCode.Text.Trim) + "'                   -- 매출처 - 입금처 코드  " + vbCrLf
            sqlStr = sqlStr + ",'" + Format(dtSlipDate.Value, "yyyy-MM-dd") + "'    -- 수금일                " + vbCrLf
            sqlStr = sqlStr + ",'" + SqlText(txtSlipMemo1.Text.Trim) + "'                    -- 전표 비고             " + vbCrLf
            sqlStr = sqlStr + ");                                                                            " + vbCrLf
            sqlStr = sqlStr + "    /* --================================================ */                  " + vbCrLf
            For i As Integer = 1 To fGrid.Rows.Count - 1
                ' Lines without a kind, such as the blank bottom line, are skipped, matching
                ' InputDataOK, which lets them through.
                If IsNothing(fGrid.Item(i, "금종명")) Then Continue For

                sqlStr = sqlStr + "SET  @종류ID          =  '" + SqlText(fGrid.Item(i, "금종명")) + "';    " + vbCrLf
                ' The amount goes in unquoted through SqlNumber and is stored in an INT variable.
                sqlStr = sqlStr + "SET  @금액            =   " & SqlNumber(fGrid.Item(i, "입금액")) & ";     " & vbCrLf
                ' An empty due date is replaced by the server's current date; a filled one is sent
                ' as quoted text for the server to convert to DATE.
                If IsNothing(fGrid.Item(i, "만기일")) Then
                    sqlStr = sqlStr + "SET  @만기일          =  getdate();                            " + vbCrLf
                Else
                    sqlStr = sqlStr + "SET  @만기일          =  '" + SqlText(fGrid.Item(i, "만기일")) + "';    " + vbCrLf
                End If
                sqlStr = sqlStr + "SET  @은행            =  '" + SqlText(fGrid.Item(i, "은행")) + "';      " + vbCrLf
                sqlStr = sqlStr + "SET  @지점            =  '" + SqlText(fGrid.Item(i, "지점")) + "';      " + vbCrLf
                sqlStr = sqlStr + "SET  @발행자          =  '" + SqlText(fGrid.Item(i, "발행자")) + "';    " + vbCrLf
                sqlStr = sqlStr + "SET  @어음번호        =  '" + SqlText(fGrid.Item(i, "어음번호")) + "';  " + vbCrLf
                sqlStr = sqlStr + "INSERT INTO [col-sub]                                          " + vbCrLf
                sqlStr = sqlStr + "    (                                                          " + vbCrLf
                sqlStr = sqlStr + "     [Col No]                                                  " + vbCrLf
                sqlStr = sqlStr + "    ,종류ID                                                    " + vbCrLf
                sqlStr = sqlStr + "    ,금액                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,만기일                                                    " + vbCrLf
                sqlStr = sqlStr + "    ,은행                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,지점                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,발행자                                                    " + vbCrLf
                sqlStr = sqlStr + "    ,어음번호                                                  " + vbCrLf
                sqlStr = sqlStr + "    )                                                          " + vbCrLf
                sqlStr = sqlStr + "    VALUES                                                     " + vbCrLf
                sqlStr = sqlStr + "    (                                                          " + vbCrLf
                sqlStr = sqlStr + "        @NEW_SLIP_NO                                           " + vbCrLf
                sqlStr = sqlStr + "     ,  @종류ID                                                 " + vbCrLf
                sqlStr = sqlStr + "     ,  @금액                                                   " + vbCrLf
                sqlStr = sqlStr + "     ,  @만기일                                                 " + vbCrLf
                sqlStr = sqlStr + "     ,  @은행                                                   " + vbCrLf
                sqlStr = sqlStr + "     ,  @지점                                                   " + vbCrLf
                sqlStr = sqlStr + "     ,  @발행자                                                 " + vbCrLf
                sqlStr = sqlStr + "     ,  @어음번호                                               " + vbCrLf
                sqlStr = sqlStr + "    );                                                         " + vbCrLf
            Next
            ' The final SELECT returns the new slip number as the batch's last result.
            sqlStr = sqlStr + "SELECT @NEW_SLIP_NO;                                           " + vbCrLf

            rtStr = sqlStr
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtStr = ""

        End Try
        Debug.Print(sqlStr)
        Return rtStr
    End Function

    ''' <summary>
    ''' Builds one batch that updates the header's client and memo, deletes every existing line of
    ''' the slip one row at a time through a cursor, then inserts all grid lines again. The slip
    ''' date is not part of the update, so an edited slip keeps its saved date. An empty string is
    ''' returned if building fails.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim sqlStr As String
        Dim rtStr As String
        sqlStr = ""
        rtStr = ""
        Try
            sqlStr = ""
            sqlStr = sqlStr + "-- 변수 선언 시작                                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @UPDATE_SLIP_NO  NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @종류ID          NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @금액            INT                                       " + vbCrLf
            sqlStr = sqlStr + "DECLARE @만기일          DATE                                      " + vbCrLf
            sqlStr = sqlStr + "DECLARE @은행            NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @지점            NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @발행자          NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "DECLARE @어음번호        NVARCHAR(50)                              " + vbCrLf
            sqlStr = sqlStr + "-- 변수 선언 끝                                                                           " + vbCrLf
            ' The slip number comes from lblSlipCode, so this builder must only run when a slip is
            ' loaded; btnSave_Click ensures that by checking the label first.
            sqlStr = sqlStr + "SET @UPDATE_SLIP_NO = '" + SqlText(lblSlipCode.Text.Trim) + "'                                     " + vbCrLf
            sqlStr = sqlStr + "-- 전표 번호 만들기 끝...                                                                 " + vbCrLf
            sqlStr = sqlStr + "UPDATE [col-main]                                                                         " + vbCrLf
            sqlStr = sqlStr + "SET                                                                                       " + vbCrLf
            sqlStr = sqlStr + "	 [매출처코드]         ='" + SqlText(lblClientCode.Text.Trim) + "'                                 " + vbCrLf
            sqlStr = sqlStr + "	,[비고]               ='" + SqlText(txtSlipMemo1.Text.Trim) + "'                                  " + vbCrLf
            sqlStr = sqlStr + "WHERE                                                                                     " + vbCrLf
            sqlStr = sqlStr + "    [Col No]           = @UPDATE_SLIP_NO                                                  " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "DECLARE @SlipNo     nvarchar(50)                                                          " + vbCrLf
            sqlStr = sqlStr + "DECLARE @SlipSubNo  int                                                                   " + vbCrLf
            sqlStr = sqlStr + "-- 변수 선언 끝                                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 커서 선언 및 사용테이블 정의                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            ' The cursor walks every line of the slip by number and subkey and deletes each with
            ' its own DELETE statement, so the grid's lines fully replace the stored ones.
            sqlStr = sqlStr + "DECLARE Cur CURSOR FOR                                                                    " + vbCrLf
            sqlStr = sqlStr + "SELECT SD.[col No] , SD.subkey FROM [col-sub]   as sd                                     " + vbCrLf
            sqlStr = sqlStr + "WHERE  SD.[col No] = @UPDATE_SLIP_NO;                                                     " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "OPEN Cur;                                       -- 커서 오픈                              " + vbCrLf
            sqlStr = sqlStr + "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "WHILE @@FETCH_STATUS = 0                                                                  " + vbCrLf
            sqlStr = sqlStr + "BEGIN                                                                                     " + vbCrLf
            sqlStr = sqlStr + "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " + vbCrLf
            sqlStr = sqlStr + "    DELETE FROM [col-sub] WHERE [col No] = @SlipNo AND [SUBKEY] = @SlipSubNo              " + vbCrLf
            sqlStr = sqlStr + "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " + vbCrLf
            sqlStr = sqlStr + "END                                                                                       " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "CLOSE Cur;                                                                                " + vbCrLf
            sqlStr = sqlStr + "DEALLOCATE Cur;                                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 커서 닫고 메모리 해제                                                                  " + vbCrLf
            sqlStr = sqlStr + "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " + vbCrLf

            ' Re-inserts the lines in grid order, skipping those without a kind, exactly as
            ' MakeSqlNew does for a new slip.
            For i As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(i, "금종명")) Then Continue For

                sqlStr = sqlStr + "SET  @종류ID          =  '" + SqlText(fGrid.Item(i, "금종명")) + "';  " + vbCrLf
                sqlStr = sqlStr + "SET  @금액            =   " & SqlNumber(fGrid.Item(i, "입금액")) & ";   " & vbCrLf
                ' As in MakeSqlNew, a line without a due date gets the server's current date.
                If SqlText(fGrid.Item(i, "만기일")) = "" Then
                    sqlStr = sqlStr + "SET  @만기일          =  getdate();                            " + vbCrLf
                Else
                    sqlStr = sqlStr + "SET  @만기일          =  '" + SqlText(fGrid.Item(i, "만기일")) + "';  " + vbCrLf
                End If
                sqlStr = sqlStr + "SET  @은행            =  '" + SqlText(fGrid.Item(i, "은행")) + "';  " + vbCrLf
                sqlStr = sqlStr + "SET  @지점            =  '" + SqlText(fGrid.Item(i, "지점")) + "';  " + vbCrLf
                sqlStr = sqlStr + "SET  @발행자          =  '" + SqlText(fGrid.Item(i, "발행자")) + "';  " + vbCrLf
                sqlStr = sqlStr + "SET  @어음번호        =  '" + SqlText(fGrid.Item(i, "어음번호")) + "';  " + vbCrLf
                sqlStr = sqlStr + "INSERT INTO [col-sub]                                          " + vbCrLf
                sqlStr = sqlStr + "    (                                                          " + vbCrLf
                sqlStr = sqlStr + "     [Col No]                                                  " + vbCrLf
                sqlStr = sqlStr + "    ,종류ID                                                     " + vbCrLf
                sqlStr = sqlStr + "    ,금액                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,만기일                                                    " + vbCrLf
                sqlStr = sqlStr + "    ,은행                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,지점                                                      " + vbCrLf
                sqlStr = sqlStr + "    ,발행자                                                    " + vbCrLf
                sqlStr = sqlStr + "    ,어음번호                                                  " + vbCrLf
                sqlStr = sqlStr + "    )                                                          " + vbCrLf
                sqlStr = sqlStr + "    VALUES                                                     " + vbCrLf
                sqlStr = sqlStr + "    (                                                          " + vbCrLf
                sqlStr = sqlStr + "        @UPDATE_SLIP_NO                                        " + vbCrLf
                sqlStr = sqlStr + "     ,  @종류ID                                                " + vbCrLf
                sqlStr = sqlStr + "     ,  @금액                                                  " + vbCrLf
                sqlStr = sqlStr + "     ,  @만기일                                                " + vbCrLf
                sqlStr = sqlStr + "     ,  @은행                                                  " + vbCrLf
                sqlStr = sqlStr + "     ,  @지점                                                  " + vbCrLf
                sqlStr = sqlStr + "     ,  @발행자                                                " + vbCrLf
                sqlStr = sqlStr + "     ,  @어음번호                                              " + vbCrLf
                sqlStr = sqlStr + "    );                                                         " + vbCrLf
            Next
            ' Returns the updated slip number as the batch's last result.
            sqlStr = sqlStr + "SELECT @UPDATE_SLIP_NO;                                           " + vbCrLf

            rtStr = sqlStr
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtStr = ""

        End Try
        Debug.Print(sqlStr)
        Return rtStr
    End Function

#End Region

#Region " 입금전표 삭제 QUERY "
    ''' <summary>
    ''' Builds one batch that deletes every line of the loaded slip one row at a time through a
    ''' cursor, then deletes the header row. The slip number comes from lblSlipCode. An empty string
    ''' is returned if building fails.
    ''' </summary>
    Private Function MakeSqlDelete() As String
        Dim sqlStr As String

        sqlStr = ""
        Dim rtStr As String
        rtStr = ""
        Try
            '------------------------------------------------------------------------
            sqlStr = sqlStr + "-- 변수 선언 시작                                                      " + vbCrLf
            sqlStr = sqlStr + "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @종류ID          NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @금액            INT                                           " + vbCrLf
            sqlStr = sqlStr + "DECLARE @만기일          DATE                                          " + vbCrLf
            sqlStr = sqlStr + "DECLARE @은행            NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @지점            NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @발행자          NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "DECLARE @어음번호        NVARCHAR(50)                                  " + vbCrLf
            sqlStr = sqlStr + "--- 신규 추가에서 사용하는 변수 선언부 끝 -----------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 입금디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "DECLARE @SlipNo     nvarchar(50)                                                          " + vbCrLf
            sqlStr = sqlStr + "DECLARE @SlipSubNo  int                                                                   " + vbCrLf
            sqlStr = sqlStr + "-- 변수 선언 끝                                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 커서 선언 및 사용테이블 정의                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "DECLARE Cur CURSOR FOR                                                                    " + vbCrLf
            sqlStr = sqlStr + "SELECT SD.[Col No] , SD.subkey FROM [col-sub] as sd                                       " + vbCrLf
            ' The cursor selects every line with the loaded slip number.
            sqlStr = sqlStr + "WHERE  SD.[Col No] = '" + SqlText(lblSlipCode.Text.Trim) + "';                                     " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "OPEN Cur;                                       -- 커서 오픈                              " + vbCrLf
            sqlStr = sqlStr + "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "WHILE @@FETCH_STATUS = 0                                                                  " + vbCrLf
            sqlStr = sqlStr + "BEGIN                                                                                     " + vbCrLf
            sqlStr = sqlStr + "    -- 삭제성공이면 트리거 동작하여 미수금 변경됨.                                          " + vbCrLf
            sqlStr = sqlStr + "    DELETE FROM [col-sub]  WHERE [Col No] = @SlipNo AND [SUBKEY] = @SlipSubNo             " + vbCrLf
            sqlStr = sqlStr + "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " + vbCrLf
            sqlStr = sqlStr + "END                                                                                       " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "CLOSE Cur;                                                                                " + vbCrLf
            sqlStr = sqlStr + "DEALLOCATE Cur;                                                                           " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 커서 닫고 메모리 해제                                                                  " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " + vbCrLf
            sqlStr = sqlStr + "-- 입금마스터 테이블에서 삭제 처리 쿼리                                                   " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            ' The master row is matched by the slip number itself, so a slip with no detail rows
            ' is deleted as well.
            sqlStr = sqlStr + "DELETE FROM [col-main]  WHERE [Col No] = '" + SqlText(lblSlipCode.Text.Trim) + "'                                               " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            ' @SlipNo holds the last number fetched by the cursor; for a slip with no lines it is
            ' still NULL, so the message and the final SELECT yield NULL.
            sqlStr = sqlStr + "PRINT @SlipNo + ' 입금 전표 삭제됨..'                                                     " + vbCrLf
            sqlStr = sqlStr + "-----------------------------------------------------------------------                   " + vbCrLf
            sqlStr = sqlStr + "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " + vbCrLf
            ' Returns the slip number of the last deleted line as the batch's last result.
            sqlStr = sqlStr + "SELECT @SlipNo;                                           " + vbCrLf

            rtStr = sqlStr
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtStr = ""

        End Try
        Debug.Print(sqlStr)
        Return rtStr
    End Function
#End Region


    ''' <summary>
    ''' When the grid gets focus, the current cell is moved off the header row and to the kind
    ''' column or beyond, so entry never starts in the header or the number column.
    ''' </summary>
    Private Sub fGrid_Enter(sender As Object, e As System.EventArgs) Handles fGrid.Enter
        If fGrid.Row < 1 Then fGrid.Row = 1
        If fGrid.Col < fGrid.Cols("금종명").Index Then fGrid.Col = fGrid.Cols("금종명").Index
    End Sub

#Region "콤보박스 셋업 "
    ''' <summary>
    ''' Loads the payment kinds into a SortedList keyed by kind ID and attaches it to the kind
    ''' column as a DataMap. The grid then stores IDs but shows names, which ReloadSlipDetail and
    ''' the SQL builders depend on.
    ''' </summary>
    Private Sub ComboSetup()
        Dim ht As New Collections.SortedList
        Dim sql As String

        '일입금전용 결제수단 
        sql = "SELECT                                  " + vbCrLf
        sql = sql + "     금종.종류ID AS 금종ID     " + vbCrLf
        sql = sql + "    ,종류        AS 금종명     " + vbCrLf
        sql = sql + "FROM                           " + vbCrLf
        sql = sql + "     [종류CODE] AS 금종        " + vbCrLf
        sql = sql + "ORDER BY                       " + vbCrLf
        sql = sql + "     금종.종류ID               " + vbCrLf

        Try
            '금종 그리드 콤보박스 셋 싱
            Select Case RunQrySelect(sql, OleRdr)
                Case 0
                    OleRdr.Close()
                Case 1
                    While OleRdr.Read
                        ' A duplicate ID makes SortedList.Add throw; the empty Catch below then
                        ' leaves the column without a map.
                        ht.Add(OleRdr("금종ID"), OleRdr("금종명"))
                    End While
                    OleRdr.Close()
                    ' The map is attached only on the success path; on 0 or -1 the column keeps
                    ' whatever map it had.
                    fGrid.Cols("금종명").DataMap = ht
                Case -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select

        Catch
        End Try


    End Sub
#End Region

    Private Sub cboSite_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboSite_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Both text boxes share the focus-colour helpers with the other screens.
    ''' </summary>
    Private Sub txtClientName_GotFocus(sender As Object, e As System.EventArgs) Handles txtClientName.GotFocus, txtSlipMemo1.GotFocus
        txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As System.EventArgs) Handles txtClientName.LostFocus, txtSlipMemo1.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub
    ''' <summary>
    ''' Tracks whether the day list is enlarged; gbDayList_DoubleClick toggles it and btnExit_Click
    ''' restores the list before closing the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' The normal day-list height, recorded at load and used to restore the list.
    ''' </summary>
    Dim DayListHeight As Integer
    ''' <summary>
    ''' Toggles the day list between its normal height and 70 percent of the form height.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(sender As Object, e As System.EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            ' The product is a Double and is rounded when assigned to the Integer height: a form
            ' 800 pixels high gives 560.
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        End If
    End Sub
End Class
