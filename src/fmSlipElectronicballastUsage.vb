''' <summary>
''' Keeps production slips: a day list of slips for the chosen date on top and a grid of item lines
''' below, saved to the [생산] header table and the [생산-sub] line table. Changing the date refills the
''' day list through the table adapter, and picking a day-list row calls ReloadSlipData, which
''' clears the form with SlipInit and then loads that slip's header fields and lines. Saving runs
''' InputDataOK, then SaveSlip builds one batch with MakeSqlNew or MakeSqlUpdate and sends it
''' through RunQryInsert. Deleting goes the same way through DeleteSlip and MakeSqlDelete. Lines can
''' also be pulled from a production request chosen in a search dialog, either appended to the grid
''' or replacing its lines. Values pass to and from other forms through shared variables such as
''' ReciveValue1, SendValue1 and the formSend fields, and the grid keeps header row 0 with a blank
''' row at its end for the next entry.
''' </summary>
Public Class fmSlipElectronicballastUsage
    ''' <summary>
    ''' Holds the value a control or cell had when editing began. The grid, the request-number box
    ''' and the department combo all write this one field on entry and compare against it later to
    ''' tell whether anything changed, so it tracks one edit at a time.
    ''' </summary>
    Private StartEditValue As String = ""
    ''' <summary>
    ''' DayListHeightIsBig is True while the day list group box is enlarged by a double-click;
    ''' DayListHeight keeps its normal height, captured at load, so it can be restored.
    ''' </summary>
    Private DayListHeightIsBig As Boolean = False
    Private DayListHeight As Integer

#Region "사용자 리턴값"
    ''' <summary>
    ''' Returns True when the form may be saved; each refusal shows its own message and leaves with
    ''' False, because Exit Function returns the Boolean default. The department must not be the
    ''' '-1' placeholder that ComboSetup puts first, the grid must not hold just one row without an
    ''' item code, and every data row is then checked so that an item code and a non-zero 생산량 go
    ''' together.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim f As Boolean = True
        Dim DataIsOk As Boolean = False

        If cboDeptName.SelectedValue = "-1" Then
            MessageBox.Show("사용부서가 선택되지 않았습니다.")
            cboDeptName.Focus()
            Return False
        End If

        '----------------------------------------------------------------
        '최소 1줄의 완성된 데이터가 기입되었는가?
        '----------------------------------------------------------------
        Try
            ' Rows.Count = 2 means the header plus one data row, and a missing item code there
            ' means nothing was entered. An exception while reading the cell is swallowed, so the
            ' check falls through to the row loop.
            If fGrid.Rows.Count = 2 And IsNothing(fGrid(1, "품목코드")) Then
                f = False
                MessageBox.Show("완료내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." +
                                vbCrLf + vbCrLf +
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception

        End Try

        '----------------------------------------------------------------
        '------------새로 추가된 내역은 반드시 입력 하여야 한다.----------
        '----------------------------------------------------------------
        Dim i As Integer
        For i = 1 To fGrid.Rows.Count - 1
            ' A row without an item code passes when its 생산량 is empty or zero, because an empty
            ' cell compares as zero here; this lets the blank trailing row through. Example: rows
            ' [item A, 생산량 5] and [blank] pass, while [no item, 생산량 3] is refused.
            If IsNothing(fGrid(i, "품목코드")) Then
                If fGrid(i, "생산량") <> 0 Then
                    f = False
                    MessageBox.Show("거래내역이 없습니다. 품명을 선택하세요." +
                                        vbCrLf + vbCrLf +
                                        "품명을 선택하지 않고 사용량만 처리 할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                ' A row that has an item code must carry a non-zero 사용량 (the 생산량 column), or the
                ' whole save is refused.
                If fGrid(i, "생산량") = 0 Then
                    f = False
                    MessageBox.Show("사용량이 지정되지 않았습니다." +
                                     vbCrLf + vbCrLf +
                                     "사용량 지정없이 전표를 발행 하실 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            End If
        Next i
        '----------------------------------------------------------------
        DataIsOk = True
        Return DataIsOk
    End Function

    ''' <summary>
    ''' Runs the batch from MakeSqlDelete for the slip in lblSlipCode and returns True only when
    ''' RunQryInsert returns 0. A non-zero result other than -1 shows a stop message here, and an
    ''' exception shows its text; in those cases and for -1 the return stays False, and
    ''' btnDelete_Click then reports the failure.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        Dim rtn As Boolean = False
        Dim NonQuery As Integer, SqlCmd As String
        SqlCmd = ""
        SqlCmd = MakeSqlDelete()
        Debug.Print(SqlCmd)
        Try
            NonQuery = RunQryInsert(SqlCmd)
            Select Case NonQuery
                Case Is <> -1 ' RunQuery + 추가로 에러나면 -1이 리턴됨
                    Select Case NonQuery
                        Case Is = 0     '(RunQuery.Affectedrows는 0 , NonQuery는 0 )
                            rtn = True
                        Case Else      '(RunQuery.Affectedrows는 0이상, NonQuery는 실행줄수가 리턴됨)
                            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    End Select
                Case Else    '(RunQuery.Affectedrows는 -1, NonQuery는 무조건 -1)
                    '메시지 처리는 RunQuery 내부에서 행함.
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' Builds the insert batch for TypeNewSave or the replace batch for TypeUpdateSave and runs it,
    ''' returning True only when RunQryInsert returns 0, with the same result handling as
    ''' DeleteSlip. On success, if the SLIP_AUTOPRINTMECH registry value is anything other than "0"
    ''' (the default when it is absent), the slip date and ReciveValue1 are handed to PrtSlip.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        Dim rtn As Boolean = False
        Dim NonQuery As Integer = 1
        Dim SqlCmd As String = ""
        Select Case st
            Case EnumSaveType.TypeNewSave
                SqlCmd = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                SqlCmd = MakeSqlUpdate()
        End Select
        Debug.Print(SqlCmd)
        Try
            NonQuery = RunQryInsert(SqlCmd)
            Select Case NonQuery
                Case Is <> -1 ' RunQuery + 추가로 에러나면 -1이 리턴됨
                    Select Case NonQuery
                        Case Is = 0     '(RunQuery.Affectedrows는 0 , NonQuery는 0 )
                            rtn = True
                            Debug.Print(ReciveValue1)
                            ' 자동 전표 인쇄에 체크되어 있으면 자동으로 전표를 인쇄한다.
                            If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0") <> "0" Then
                                ' SendValue1 and SendValue2 are shared variables, so they are set
                                ' just before PrtSlip and cleared right after it, leaving no
                                ' values behind for the next user of them.
                                SendValue1 = dtSlipDate.Value.Date.ToShortDateString
                                SendValue2 = ReciveValue1
                                Call PrtSlip()
                                SendValue1 = ""
                                SendValue2 = ""
                            End If
                        Case Else       '(RunQuery.Affectedrows는 0이상, NonQuery는 실행줄수가 리턴됨)
                            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    End Select
                Case Else    '(RunQuery.Affectedrows는 -1, NonQuery는 무조건 -1)
                    '메시지 처리는 RunQuery 내부에서 행함.
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return rtn
    End Function


    ''' <summary>
    ''' Each cell change triggers CalcGridRow for the changed row; any exception is discarded so
    ''' editing is not interrupted.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        Try
            CalcGridRow(e.Row)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Editing a cell of a slip that is already saved (lblSlipCode not empty) switches the form to
    ''' modify mode, unless the status label is pink. The cell's starting value is kept in
    ''' StartEditValue so fGrid_ValidateEdit can put it back when the item search finds nothing.
    ''' </summary>
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        If Not lblSlipCode.Text = "" Then
            If Not lblSlipStatus.BackColor = Color.Pink Then
                SlipModeStatus(SlipEditStatType.SlipModify)
            End If
        End If
        StartEditValue = fGrid.GetData(e.Row, e.Col)
        ' An empty cell makes StartEditValue Nothing, and ToString then throws; the Try only keeps
        ' this debug print from breaking the edit.
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shared by the request-number box, the date picker and the department combo. Enter (character
    ''' code 13) is consumed and focus moves to the next control in tab order, wrapping around. When
    ''' it leaves the request-number box this way, the grid's cursor is also put on the 품명 column so
    ''' entry starts at the item name.
    ''' </summary>
    Private Sub txtRequestSlipNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRequestSlipNo.KeyPress, dtSlipDate.KeyPress, cboDeptName.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            If CType(sender, Control).Name = "txtRequestSlipNo" Then
                fGrid.Col = fGrid.Cols("품명").Index
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles keys while the grid is not editing a cell. Enter walks to the next editable cell and
    ''' on to the next line, Delete removes the selected lines after confirmation, and any other key
    ''' turns grid editing on.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim lp As Integer = 0
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                Try
                    ' Col is advanced until it lands on a column with AllowEditing. Stepping past
                    ' the last column raises IndexOutOfRangeException, and the handler below uses
                    ' that to detect the end of a line.
                    Do
                        fGrid.Col += 1
                    Loop Until fGrid.Cols(fGrid.Col).AllowEditing
                Catch ex1 As IndexOutOfRangeException
                    ' At the end of a line, a line with no item code sends the cursor back to 품명
                    ' on the same row, since there is nothing to move past. Otherwise the cursor
                    ' goes down one row; at the bottom that move throws again, so a blank row is
                    ' added, selected and numbered.
                    If IsNothing(fGrid(fGrid.Row, "품목코드")) Then
                        '아무것도 한거 없으면..
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        Try
                            fGrid.Row += 1
                        Catch ex3 As IndexOutOfRangeException
                            fGrid.Rows.Add()
                            fGrid.Row = fGrid.Rows.Count - 1
                            GridNumbering(fGrid)
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If
                Catch ex2 As Exception

                End Try
            Case Keys.Delete
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    ' A single-row selection removes only the current row. Otherwise RemoveRange
                    ' gets r1 and a count of r2 - (r1 - 1), that is r2 - r1 + 1 rows; with rows 2
                    ' to 4 selected it removes 3 rows starting at row 2.
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' Rows.Count below 2 means only the header is left, so one data row is put
                    ' back and passed to InitSlipGridRow, keeping at least one line to type into.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If
                    ' Removing lines from a saved slip counts as a change, so the form switches to
                    ' modify mode under the same pink-label rule as fGrid_StartEdit.
                    If Not lblSlipCode.Text = "" Then
                        If Not lblSlipStatus.BackColor = Color.Pink Then
                            SlipModeStatus(SlipEditStatType.SlipModify)
                        End If
                    End If

                    Call GridNumbering(fGrid)
                    e.Handled = True

                    fGrid.Col = fGrid.Cols("품명").Index
                Else

                End If
            Case Else
                fGrid.AllowEditing = True
        End Select

    End Sub

    ''' <summary>
    ''' Enter inside the editor in the last column ends the line. On the bottom row a blank row is
    ''' added and numbered; on any other row the cursor drops one row. In both cases that row is
    ''' scrolled to the top and the cursor goes to 품명. Enter in other columns is left to the grid.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Keys.Enter
                If fGrid.Row = fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Rows.Add()
                    fGrid.Row = fGrid.Rows.Count - 1
                    Call GridNumbering(fGrid)
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                Else
                    If fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                        fGrid.Row += 1
                        fGrid.TopRow = fGrid.Row
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else

                    End If
                End If
            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Checks only the 품명 column, and only when the typed text differs from the stored cell text.
    ''' The shared return values are cleared, mFindGdsValidateEdit is called with the grid and
    ''' StartEditValue, and an empty ReciveValue1 afterwards counts as no item: the editor text goes
    ''' back to StartEditValue and the edit is cancelled, so the cell keeps its old contents.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        If e.Col = fGrid.Cols("품명").Index Then
            If Not fGrid.Editor.Text.Equals(fGrid(e.Row, e.Col)) Then
                Call InitReciveValue()
                '여기서 에디트 그리드의 내용에 맞는 거래처을 검색하여 선택한다.
                Call mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, "")
                If ReciveValue1 = "" Then
                    '리턴값이 없으면 에디트값을 원 상태로 환원한다.
                    fGrid.Editor.Text = StartEditValue
                    e.Cancel = True
                Else
                    ' When an item is returned, the row is passed to InitSlipGridRow first; then
                    ' ReciveValue1 is written to 품목코드 and the trimmed ReciveValue2 becomes the
                    ' text committed to 품명.
                    InitSlipGridRow(fGrid, e.Row)
                    fGrid.Item(fGrid.Row, "품목코드") = ReciveValue1
                    fGrid.Editor.Text = Trim(ReciveValue2)
                End If
            End If
        End If
    End Sub

    Private Sub CalcGridRow(ByVal r As Integer)

        '--------------------------------------------------------------------------------
        '                       C A L C   R O W
        '--------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Records the box's text on entry so txtRequestSlipNo_ModifiedChanged can ignore typing that
    ''' ends at the same text, then applies the shared focus colouring.
    ''' </summary>
    Private Sub txtRequestSlipNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequestSlipNo.GotFocus
        StartEditValue = CType(sender, TextBox).Text.ToString
        Call txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtRequestSlipNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRequestSlipNo.Validating

    End Sub

    ''' <summary>
    ''' Runs when the box's Modified flag changes. Text that matches the value at focus, after
    ''' trimming, is ignored. Otherwise Modified is reset to False so the next edit changes it
    ''' again, and the mode becomes new-input for an unsaved slip or modify for a saved one.
    ''' </summary>
    Private Sub txtRequestSlipNo_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRequestSlipNo.ModifiedChanged
        If StartEditValue = CType(sender, TextBox).Text.Trim Then Exit Sub
        CType(sender, TextBox).Modified = False
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If
    End Sub

    ''' <summary>
    ''' Lets another form open this one at a given slip through the shared formSend fields. Setting
    ''' the date refills the day list, and FindRow searches the 생산전표번호 column from row 1 for the
    ''' slip number. fGridDayList_Click then loads it, and a subkey, when given, selects the
    ''' matching detail line. A number that is not found gives FindRow -1, and fGridDayList_Click
    ''' ignores rows below 1.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)
        If formSendSlipNo <> "" Then
            dtSlipDate.Value = formSendSlipDate
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("생산전표번호").Index, True, True, True)
            Call fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                Call fGrid.Focus()
            End If

        End If
        ' The formSend fields are cleared whether or not a slip was requested, so a later call
        ' without new values loads nothing.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
    End Sub

    ''' <summary>
    ''' Function keys run the same handlers as the buttons: F3 starts a new slip, F5 saves and F9
    ''' deletes (each skipped when its button is disabled), F6 loads a production request, and F11
    ''' puts focus on the day list and reloads its selected row.
    ''' </summary>
    Private Sub fmSlipProductionRequestComplete_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '------------------------------------------------------------------------------
        'KeyPreview 속성이 True이어야 폼에서 키 사용 가능함.
        '------------------------------------------------------------------------------
        Select Case e.KeyCode
            Case Keys.F3 : Call btnNew_Click(sender, e)
            Case Keys.F5
                If Not btnSave.Enabled Then Exit Sub
                Call btnSave_Click(sender, e)
            Case Keys.F6 : Call btnRequestSlipNo_Click(sender, e)
            Case Keys.F7 : Exit Sub
            Case Keys.F9
                If Not btnDelete.Enabled Then Exit Sub
                Call btnDelete_Click(sender, e)
            Case Keys.F11 And e.Control : Exit Sub
            Case Keys.F11
                Dim IsExecuted As Boolean = False
                fGridDayList.Focus()
                Call fGridDayList_Click(sender, e)
            Case Keys.F12 : Exit Sub
            Case e.Alt And Keys.Left
                e.Handled = True
                fGridDayList.Focus()
                Call btnPrevDay_Click(sender, e)
            Case e.Alt And Keys.Right
                e.Handled = True
                fGridDayList.Focus()
                Call btnNextDay_Click(sender, e)
            Case e.Alt And Keys.Up
                e.Handled = True
                fGridDayList.Focus()
                Call btnPrevMonth_Click(sender, e)
            Case e.Alt And Keys.Down
                e.Handled = True
                fGridDayList.Focus()
                Call btnNextMonth_Click(sender, e)
            Case e.Alt And Keys.Home
                e.Handled = True
                fGridDayList.Focus()
                Call btnToDay_Click(sender, e)
            Case e.Alt And Keys.Add
                e.Handled = True
                Call gbDayList_DoubleClick(sender, e)
                fGridDayList.Focus()
        End Select
    End Sub

#End Region

#Region "구  현"


#Region "인쇄 함수 모듈"
    Private Sub PrtSlip()

    End Sub
#End Region

    ''' <summary>
    ''' Requires the add permission. Clears formSendName and formSendKey, then empties the form with
    ''' SlipInit (which sets new-input mode through lblSlipCode_TextChanged), and starts input at
    ''' the department.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_생산완료_ADD = False Then MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        formSendName = ""
        formSendKey = ""
        Call SlipInit()
        cboDeptName.Focus()
    End Sub

    ''' <summary>
    ''' Validation comes first, then the permission for the operation: a slip number in lblSlipCode
    ''' means an update that needs the modify right, and no number means a new slip that needs the
    ''' add right. After a successful save the day list is refilled and SlipInit runs last, so the
    ''' form is left empty for the next slip even though the refill loaded the first slip of the
    ''' day.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not InputDataOK() Then Exit Sub
        ' Moving focus to the button makes the control that was being edited raise its Leave and
        ' Validating events before the SQL is built from the controls' values.
        btnSave.Focus()
        If Not lblSlipCode.Text.Trim = "" Then
            'UPDATE
            If UserPermission.P_SLIP_생산완료_MOD = False Then MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            If Not SaveSlip(EnumSaveType.TypeUpdateSave) = False Then
                ReloadDailyLIst()
                SlipInit()
                txtRequestSlipNo.Focus()
            End If
        Else
            If UserPermission.P_SLIP_생산완료_ADD = False Then MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            If Not SaveSlip(EnumSaveType.TypeNewSave) = False Then
                ReloadDailyLIst()
                SlipInit()
                txtRequestSlipNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires the delete right and a loaded slip, and the confirmation defaults to Cancel. After
    ''' a successful delete the form is cleared first and the day list refilled afterwards, so,
    ''' unlike saving, the first remaining slip of the day, if there is one, ends up loaded in the
    ''' form.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If UserPermission.P_SLIP_생산완료_DEL = False Then MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        Me.btnDelete.Focus()
        If lblSlipCode.Text = "" Then Exit Sub
        If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" + vbCrLf + vbCrLf +
                      "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" + vbCrLf + vbCrLf +
                      "주 의 : 삭제시 물품재고의 변동있습니다!!!",
                            "경고: 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If DeleteSlip() Then
                SlipInit()
                ReloadDailyLIst()
                txtRequestSlipNo.Focus()
                MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub



    ''' <summary>
    ''' The exit button first shrinks an enlarged day list; the form is disposed only when the list
    ''' is already at its normal height.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            MyBase.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Row 0 is the header and -1 means no selection, so a slip loads only for a data row.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If fGridDayList.Row < 1 Then Exit Sub
        Call ReloadSlipData(fGridDayList.Row)
    End Sub

    ''' <summary>
    ''' Every date change, including those from the day and month buttons, btnToDay_Click and
    ''' MenuCalled, refills the day list and the form.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        Call ReloadDailyLIst()
    End Sub

    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths keeps the day of the month but clamps it to the length of the target month, so
        ' the 31st moves to the 30th in a 30-day month.
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    ''' <summary>
    ''' Now() includes the time of day, but ReloadDailyLIst filters on dtSlipDate.Value.Date, so the
    ''' time does not change which slips are listed.
    ''' </summary>
    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        dtSlipDate.Value = Now()
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub

    ''' <summary>
    ''' Moving the day-list cursor clears the form and, when both the old and the new range are
    ''' valid, loads the slip at the new row. A move with an invalid old range, such as the first
    ''' selection, leaves the form empty, and errors are swallowed.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Try
            SlipInit()
            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                Call ReloadSlipData(e.NewRange.r1)
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the slip number label sets the mode: empty means a new slip, a number means a
    ''' loaded one.
    ''' </summary>
    Private Sub lblSlipCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSlipCode.TextChanged
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipSearch)
        End If
    End Sub
    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)
    End Sub
    ''' <summary>
    ''' Resets the form to an empty new slip. The grid is left with the header plus one blank row,
    ''' and the slip number is emptied, which lblSlipCode_TextChanged turns into new-input mode. The
    ''' department returns to index 0, which ComboSetup fills with the '-1' placeholder. The request
    ''' number is cleared, and save, delete and the department combo are enabled.
    ''' </summary>
    Private Sub SlipInit()
        fGrid.Rows.Count = 1
        fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        fGrid.Rows.Add()
        lblSlipCode.Text = ""
        cboDeptName.SelectedIndex = 0

        txtRequestSlipNo.Text = ""

        btnSave.Enabled = True
        btnDelete.Enabled = True

        cboDeptName.Enabled = True
    End Sub

#End Region

#Region "우선 폼에 비치되어야 할 함수와 프로시저"

    ''' <summary>
    ''' Both grids take their font name and size from the registry, with defaults when the values
    ''' are absent. ComboSetup runs before the first ReloadDailyLIst because loading a slip header
    ''' sets cboDeptName.SelectedValue. The table adapter gets the shared connection string before
    ''' its first Fill, and DayListHeight records the designed height for the enlarge toggle.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림") _
                                             , CStr(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))
        fGridDayList.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림") _
                                             , CStr(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))
        Call ComboSetup()
        일안정기사용리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        Call ReloadDailyLIst()   ' 전표일자에 따른 상세 전표 리스트 불러오기 및 상단 정보 불러오기
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        DayListHeight = gbDayList.Height
    End Sub

    ''' <summary>
    ''' Fills the day list from the table adapter for the date part of dtSlipDate. If the list has a
    ''' data row (Rows.Count above 1, since row 0 is the header), the first slip is loaded;
    ''' otherwise the form is cleared. Errors are only printed, and the list is renumbered in
    ''' Finally even after a failed fill.
    ''' </summary>
    Private Sub ReloadDailyLIst()
        Try
            일안정기사용리스트TableAdapter.Fill(Me.LightERPDataSet.일안정기사용리스트, dtSlipDate.Value.Date)
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            Call GridNumbering(fGridDayList)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the form, then fills the header fields and the detail grid from the given day-list
    ''' row; the slip number for the detail query is read from that row's 생산전표번호 column.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        SlipInit()
        Try
            ReloadSlipHeader(RowNum) '1. 상단의 마스터 정보
            ReloadSlipDetail(fGridDayList.Item(RowNum, "생산전표번호")) '2. 하단의 상세전표 정보
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try

            ' DBNull cells become an empty string, or '-1' for the department, which selects the
            ' placeholder entry in the combo.
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산전표번호")), "", fGridDayList.Item(RowNum, "생산전표번호"))  ' 전표번호
            cboDeptName.SelectedValue = IIf(IsDBNull(fGridDayList.Item(RowNum, "부서ID")), "-1", fGridDayList.Item(RowNum, "부서ID")) ' 부서코드
            txtRequestSlipNo.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산의뢰전표번호")), "", fGridDayList.Item(RowNum, "생산의뢰전표번호")) ' 생산의뢰 전표번호
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads one slip's lines ordered by subkey, taking the item name through a left join, so a
    ''' line whose code has no item record still appears with an empty name. Each record is written
    ''' into the last grid row and then a blank row is added. After SlipInit's single blank row,
    ''' three records fill rows 1 to 3 and leave row 4 blank (Rows.Count 5). The shared OleRdr is
    ''' closed in every branch of the Select.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim SqlText As String = ""

        SqlText = "SELECT                                                                 " & vbCrLf
        SqlText += "    생산서브.subkey                                           " & vbCrLf
        SqlText += "  , 생산서브.[Serial No] AS SlipNo                            " & vbCrLf
        SqlText += "  , 생산서브.품목코드                                         " & vbCrLf
        SqlText += "  , 품목.품명                                                 " & vbCrLf
        SqlText += "  , 생산서브.의뢰번호                                         " & vbCrLf
        SqlText += "  , 생산서브.의뢰량                                           " & vbCrLf
        SqlText += "  , 생산서브.생산량                                           " & vbCrLf
        SqlText += "  , 생산서브.비고                                             " & vbCrLf
        SqlText += "  , 생산서브.특이사항                                         " & vbCrLf
        SqlText += "FROM                                                          " & vbCrLf
        SqlText += "  [생산-sub] AS 생산서브 LEFT OUTER JOIN 품목코드 AS 품목     " & vbCrLf
        SqlText += "  ON 생산서브.품목코드= 품목.품목코드                         " & vbCrLf
        SqlText += "  WHERE                                                       " & vbCrLf
        SqlText += "    생산서브.[Serial No] = '" & SqlEscape(SlipNo) & "'                   " & vbCrLf
        SqlText += "Order by                                                      " & vbCrLf
        SqlText += "  생산서브.subkey                                             " & vbCrLf

        Debug.Print(SqlText.ToString)

        Try
            Select Case RunQrySelect(SqlText, OleRdr)
                Case Is = 0                 '데이터 없을시 처리 할 내용   
                    OleRdr.Close()
                Case Is = 1                 '데이터 있을시 처리 할 내용
                    Do While (OleRdr.Read = True)
                        fGrid(fGrid.Rows.Count - 1, "subkey") = OleRdr.Item("subkey")
                        fGrid(fGrid.Rows.Count - 1, "SlipNo") = OleRdr.Item("SlipNo")
                        fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid(fGrid.Rows.Count - 1, "의뢰번호") = OleRdr.Item("의뢰번호")
                        fGrid(fGrid.Rows.Count - 1, "의뢰량") = OleRdr.Item("의뢰량")
                        fGrid(fGrid.Rows.Count - 1, "생산량") = OleRdr.Item("생산량")

                        fGrid(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        fGrid(fGrid.Rows.Count - 1, "특이사항") = OleRdr.Item("특이사항")

                        fGrid.Rows.Add()

                    Loop
                    Call GridNumbering(fGrid)
                    OleRdr.Close()
                Case Is = -1
                    OleRdr.Close()
                    MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("생산 완료전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "SQL 문장 만들기"

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal: it's becomes it''s.
    ''' Convert.ToString turns Nothing into an empty string, so empty grid cells are written as ''.
    ''' </summary>
    Private Function SqlEscape(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Function MakeSqlNew() As String

        Dim rtn As String
        Dim SqlText As String

        SqlText = ""
        rtn = ""
        Try
            SqlText += "-- 변수 선언 시작                                    " & vbCrLf
            SqlText += "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                " & vbCrLf
            SqlText += "DECLARE @품목코드       nvarchar(50)	                " & vbCrLf
            SqlText += "DECLARE @생산량         int	                        " & vbCrLf
            SqlText += "DECLARE @비고           nvarchar(50)	                " & vbCrLf
            SqlText += "DECLARE @특이사항       nvarchar(50)	                " & vbCrLf
            SqlText += "DECLARE @의뢰번호       nvarchar(50)	                " & vbCrLf
            SqlText += "DECLARE @의뢰량         int	                        " & vbCrLf
            SqlText += "-- 변수 선언 끝                                                                           " & vbCrLf
            SqlText += "SELECT                                                                                    " & vbCrLf
            ' The number is the yyMM prefix of the slip date joined to the last four digits of the
            ' month's highest serial; adding 1 then turns the joined string into a number.
            ' Example: a highest serial of yyMM0007 becomes yyMM0008. With no serial in the month,
            ' ISNULL gives '0000' and the first slip is yyMM0001.
            SqlText += "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbCrLf
            SqlText += "FROM                                                                                      " & vbCrLf
            SqlText += "(                                                                                        " & vbCrLf
            SqlText += "	SELECT                                                                                  " & vbCrLf
            SqlText += "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                         " & vbCrLf
            SqlText += "	FROM                                                                                    " & vbCrLf
            SqlText += "		(                                                                                   " & vbCrLf
            SqlText += "		SELECT MAX([Serial No]) 최종전표번호                                                  " & vbCrLf
            SqlText += "		FROM   [생산]                                                                       " & vbCrLf
            ' The month's range runs from yyMM0000 to yyMM9999 as string comparisons, so MAX picks
            ' the highest serial that falls between them.
            SqlText += "		WHERE  [Serial No] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            SqlText += "		       AND                                                                                       " & vbCrLf
            SqlText += "		       [Serial No] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            SqlText += "		) AS A                                                                              " & vbCrLf
            SqlText += ") AS B;                                                                                  " & vbCrLf
            SqlText += "INSERT INTO [생산]                                                                       " & vbCrLf
            SqlText += "(                                                                                        " & vbCrLf
            SqlText += "	 [Serial No]                                                                            " & vbCrLf
            SqlText += "	,[생산일]                                                                               " & vbCrLf
            SqlText += "	,[부서ID]                                                                               " & vbCrLf
            SqlText += "	,[생산의뢰전표번호]                                                                     " & vbCrLf
            SqlText += ")                                                                                        " & vbCrLf
            SqlText += "    Values                                                                               " & vbCrLf
            SqlText += "(                                                                                        " & vbCrLf
            SqlText += "   @NEW_SLIP_NO                                                                          " & vbCrLf
            SqlText += ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'                                        " & vbCrLf
            SqlText += ",'" & SqlEscape(cboDeptName.SelectedValue.ToString.Trim) & "'                                       " & vbCrLf
            SqlText += ",'" & SqlEscape(Trim(txtRequestSlipNo.Text.Trim)) & "'                                              " & vbCrLf
            SqlText += ");                                                                                       " & vbCrLf

            SqlText += "    /* --================================================ */       " & vbCrLf

            Dim r As Integer
            For r = 1 To fGrid.Rows.Count - 1
                '아래의 행은 실제 데이터가 있는 줄이 아니므로 insert하지 않는다.
                If IsNothing(fGrid(r, "품목코드")) Then GoTo NextRow
                ' Text values go through SqlEscape, while 생산량 and 의뢰량 are written unquoted as
                ' numbers, with an empty cell written as 0. The variables are reassigned for each
                ' line, so one set of DECLAREs serves all the inserts in the batch.
                SqlText += "SET @품목코드       =  '" & SqlEscape(fGrid(r, "품목코드")) & "';  " & vbCrLf
                SqlText += "SET @생산량         =  " & IIf(IsNothing(fGrid(r, "생산량")), 0, fGrid(r, "생산량")) & ";        " & vbCrLf
                SqlText += "SET @비고           =  '" & SqlEscape(fGrid(r, "비고")) & "';  " & vbCrLf
                SqlText += "SET @특이사항       =  '" & SqlEscape(fGrid(r, "특이사항")) & "';  " & vbCrLf
                SqlText += "SET @의뢰번호   =  '" & SqlEscape(fGrid(r, "의뢰번호")) & "';  " & vbCrLf
                SqlText += "SET @의뢰량         =  " & IIf(IsNothing(fGrid(r, "의뢰량")), 0, fGrid(r, "의뢰량")) & ";        " & vbCrLf
                SqlText += "INSERT INTO [생산-sub]                                            " & vbCrLf
                SqlText += "    (                                                          " & vbCrLf
                SqlText += "     [Serial No]                                               " & vbCrLf
                SqlText += "     , 품목코드                                              " & vbCrLf
                SqlText += "     , 생산량                                                " & vbCrLf
                SqlText += "     , 비고                                                  " & vbCrLf
                SqlText += "     , 특이사항                                              " & vbCrLf
                SqlText += "     , 의뢰번호                                          " & vbCrLf
                SqlText += "     , 의뢰량                                                " & vbCrLf
                SqlText += "    )                                                          " & vbCrLf
                SqlText += "    VALUES                                                     " & vbCrLf
                SqlText += "    (                                                          " & vbCrLf
                SqlText += "        @NEW_SLIP_NO                                           " & vbCrLf
                SqlText += "       ,@품목코드                                              " & vbCrLf
                SqlText += "       ,@생산량                                                " & vbCrLf
                SqlText += "       ,@비고                                                  " & vbCrLf
                SqlText += "       ,@특이사항                                              " & vbCrLf
                SqlText += "       ,@의뢰번호                                          " & vbCrLf
                SqlText += "       ,@의뢰량                                                " & vbCrLf
                SqlText += "    );                                                         " & vbCrLf
NextRow:
            Next
            SqlText += "SELECT @NEW_SLIP_NO;                                           " & vbCrLf
            rtn = SqlText
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtn = ""
        End Try
        Debug.Print(SqlText)
        Return rtn
    End Function
    Private Function MakeSqlUpdate() As String


        Dim rtn As String
        Dim SqlText As String

        SqlText = ""
        rtn = ""
        Try
            '변수 선언 및 데이터 대입
            SqlText += "-- 변수 선언 시작                                                                        " & vbCrLf
            SqlText += "DECLARE @UPDATE_SLIP_NO      NVARCHAR(50)                                                " & vbCrLf
            SqlText += "DECLARE @생산일              DATETIME                                                    " & vbCrLf
            SqlText += "DECLARE @부서ID              NVARCHAR(50)                                                " & vbCrLf
            SqlText += "DECLARE @생산의뢰전표번호    NVARCHAR(50)                                                " & vbCrLf
            SqlText += "-- 변수 선언 끝                                                                          " & vbCrLf
            SqlText += "SET @UPDATE_SLIP_NO       = '" & SqlEscape(lblSlipCode.Text.Trim) & "'                              " & vbCrLf
            SqlText += "SET @생산일               = '" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'             " & vbCrLf
            SqlText += "SET @부서ID               = '" & SqlEscape(cboDeptName.SelectedValue.ToString.Trim) & "'            " & vbCrLf
            SqlText += "SET @생산의뢰전표번호     = '" & SqlEscape(Trim(txtRequestSlipNo.Text.Trim)) & "'                   " & vbCrLf
            SqlText += "-- 전표 번호 만들기 끝...                                                                " & vbCrLf

            SqlText += "UPDATE  [생산]                                                                           " & vbCrLf
            SqlText += "   set                                                                                   " & vbCrLf
            SqlText += "      생산일             = @생산일                                                       " & vbCrLf
            SqlText += "     ,부서ID             = @부서ID                                                       " & vbCrLf
            SqlText += "     ,생산의뢰전표번호   = @생산의뢰전표번호                                             " & vbCrLf
            SqlText += "WHERE                                                                                    " & vbCrLf
            SqlText += "    [Serial No]         = @UPDATE_SLIP_NO                                                " & vbCrLf

            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                          " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf

            ' The line variables are declared after the header UPDATE but in the same batch, so
            ' they stay in scope for the inserts appended below.
            SqlText += "DECLARE @SlipNo          nvarchar(50)                                                    " & vbCrLf
            SqlText += "DECLARE @SlipSubNo       int                                                             " & vbCrLf
            SqlText += "DECLARE @품목코드       nvarchar(50)	                                                    " & vbCrLf
            SqlText += "DECLARE @생산량         int	                                                            " & vbCrLf
            SqlText += "DECLARE @비고           nvarchar(50)	                                                    " & vbCrLf
            SqlText += "DECLARE @특이사항       nvarchar(50)	                                                    " & vbCrLf
            SqlText += "DECLARE @의뢰번호   nvarchar(50)	                                                        " & vbCrLf
            SqlText += "DECLARE @의뢰량         int	                                                            " & vbCrLf
            SqlText += "-- 변수 선언 끝                                                                          " & vbCrLf

            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "-- 커서 선언 및 사용테이블 정의                                                          " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "DECLARE Cur CURSOR FOR                                                                   " & vbCrLf
            SqlText += "SELECT PD.[Serial No] , PD.subkey FROM [생산-sub] as pd                                  " & vbCrLf
            SqlText += "WHERE  PD.[Serial No] = @UPDATE_SLIP_NO;                                                 " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "OPEN Cur;                                       -- 커서 오픈                             " & vbCrLf
            SqlText += "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기            " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "WHILE @@FETCH_STATUS = 0                                                                 " & vbCrLf
            SqlText += "BEGIN                                                                                    " & vbCrLf
            SqlText += "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                         " & vbCrLf
            SqlText += "    DELETE FROM [생산-sub] WHERE [Serial No] = @SlipNo AND [SUBKEY] = @SlipSubNo         " & vbCrLf
            SqlText += "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기           " & vbCrLf
            SqlText += "END                                                                                      " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "CLOSE Cur;                                                                               " & vbCrLf
            SqlText += "DEALLOCATE Cur;                                                                          " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                  " & vbCrLf
            SqlText += "-- 커서 닫고 메모리 해제                                                                 " & vbCrLf
            SqlText += "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음  " & vbCrLf

            '생산 디테일 처리
            Dim r As Integer
            For r = 1 To fGrid.Rows.Count - 1
                '아래의 행은 실제 데이터가 있는 줄이 아니므로 insert하지 않는다.
                If IsNothing(fGrid(r, "품목코드")) Then GoTo NextRow
                SqlText += "SET @품목코드       =  '" & SqlEscape(fGrid(r, "품목코드")) & "';                                            " & vbCrLf
                ' Empty text cells are mapped to '' with IIf before escaping, and empty quantities
                ' to 0, giving the same values MakeSqlNew writes.
                SqlText += "SET @생산량         =  " & IIf(IsNothing(fGrid(r, "생산량")), 0, fGrid(r, "생산량")) & ";    " & vbCrLf
                SqlText += "SET @비고           =  '" & SqlEscape(IIf(IsNothing(fGrid(r, "비고")), "", fGrid(r, "비고"))) & "';     " & vbCrLf
                SqlText += "SET @특이사항       =  '" & SqlEscape(IIf(IsNothing(fGrid(r, "특이사항")), "", fGrid(r, "특이사항"))) & "';  " & vbCrLf
                SqlText += "SET @의뢰번호       =  '" & SqlEscape(IIf(IsNothing(fGrid(r, "의뢰번호")), "", fGrid(r, "의뢰번호"))) & "';  " & vbCrLf
                SqlText += "SET @의뢰량         =  " & IIf(IsNothing(fGrid(r, "의뢰량")), 0, fGrid(r, "의뢰량")) & ";    " & vbCrLf
                SqlText += "INSERT INTO [생산-sub]                                                                                 " & vbCrLf
                SqlText += "    (                                                                                                  " & vbCrLf
                SqlText += "       [Serial No]                                                                                     " & vbCrLf
                SqlText += "     , 품목코드                                                                                        " & vbCrLf
                SqlText += "     , 생산량                                                                                          " & vbCrLf
                SqlText += "     , 비고                                                                                            " & vbCrLf
                SqlText += "     , 특이사항                                                                                        " & vbCrLf
                SqlText += "     , 의뢰번호                                                                                        " & vbCrLf
                SqlText += "     , 의뢰량                                                                                          " & vbCrLf
                SqlText += "    )                                                                                                  " & vbCrLf
                SqlText += "    VALUES                                                                                             " & vbCrLf
                SqlText += "    (                                                                                                  " & vbCrLf
                SqlText += "        @UPDATE_SLIP_NO                                                                                " & vbCrLf
                SqlText += "       ,@품목코드                                                                                      " & vbCrLf
                SqlText += "       ,@생산량                                                                                        " & vbCrLf
                SqlText += "       ,@비고                                                                                          " & vbCrLf
                SqlText += "       ,@특이사항                                                                                      " & vbCrLf
                SqlText += "       ,@의뢰번호                                                                                      " & vbCrLf
                SqlText += "       ,@의뢰량                                                                                        " & vbCrLf
                SqlText += "    );                                                                                                 " & vbCrLf
NextRow:
            Next

            SqlText += "SELECT @UPDATE_SLIP_NO;                                           " & vbCrLf
            rtn = SqlText
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtn = ""
        End Try
        Debug.Print(SqlText)
        Return rtn

    End Function


    Private Function MakeSqlDelete() As String

        Dim rtn As String
        Dim SqlText As String

        SqlText = ""
        rtn = ""
        Try
            '변수 선언 및 데이터 대입
            SqlText += "-- 변수 선언 시작                                                                         " & vbCrLf

            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "-- 생산디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf

            SqlText += "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            SqlText += "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            SqlText += "-- 변수 선언 끝                                                                           " & vbCrLf

            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            SqlText += "SET @SlipNo = '" & SqlEscape(lblSlipCode.Text.Trim()) & "';                                            " & vbCrLf
            SqlText += "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            SqlText += "SELECT SD.subkey                    FROM [생산-sub] as sd                                 " & vbCrLf
            SqlText += "WHERE  SD.[Serial No] = @SlipNo                                                           " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            SqlText += "FETCH NEXT FROM Cur INTO @SlipSubNo;            -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            SqlText += "BEGIN                                                                                     " & vbCrLf
            SqlText += "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            SqlText += "    DELETE FROM [생산-sub]  WHERE [Serial No] = @SlipNO AND [SUBKEY] = @SlipSubNo         " & vbCrLf
            SqlText += "	FETCH NEXT FROM Cur	INTO @SlipSubNo;            -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            SqlText += "END                                                                                       " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "CLOSE Cur;                                                                                " & vbCrLf
            SqlText += "DEALLOCATE Cur;                                                                           " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf

            SqlText += "-- 생산마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf

            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "DELETE FROM [생산]  WHERE [Serial No] = @SlipNO                                           " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "PRINT @SlipNo + ' 생산 전표 삭제됨..'                                                     " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf
            SqlText += "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            SqlText += "-----------------------------------------------------------------------                   " & vbCrLf

            SqlText += "SELECT @SlipNo;                                           " & vbCrLf
            rtn = SqlText
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtn = ""
        End Try
        Debug.Print(SqlText)
        Return rtn
    End Function

#End Region


    ''' <summary>
    ''' Entering the grid puts the cursor on a data row rather than the header, and no further left
    ''' than the 품명 column, where line entry starts.
    ''' </summary>
    Private Sub fGrid_Enter(sender As Object, e As EventArgs) Handles fGrid.Enter
        If fGrid.Row < 1 Then fGrid.Row = 1
        If fGrid.Col < fGrid.Cols("품명").Index Then fGrid.Col = fGrid.Cols("품명").Index
    End Sub

    ''' <summary>
    ''' Loads the departments, ordered by id, into the combo as value/display pairs. When rows come
    ''' back, a '-1' 미지정 entry is put first and selected; that is the value InputDataOK rejects and
    ''' the index 0 that btnRequestSlipNo_Click rejects. With no rows or a failed query the combo is
    ''' left unbound, and exceptions are swallowed.
    ''' </summary>
    Private Sub ComboSetup()
        Dim aList As New ArrayList
        Dim SqlText As String

        '--------------------------------------------------------------------------------------------
        ' Select List
        '--------------------------------------------------------------------------------------------

        SqlText = "SELECT                                  " & vbCrLf
        SqlText += "     부서.[부서id] AS 부서코드 " & vbCrLf
        SqlText += "    ,부서.[부서명] AS 부서명   " & vbCrLf
        SqlText += "FROM                           " & vbCrLf
        SqlText += "     [부서ID] AS 부서          " & vbCrLf
        SqlText += "ORDER BY                       " & vbCrLf
        SqlText += "    부서.[부서id]              " & vbCrLf

        Try
            Select Case RunQrySelect(SqlText, OleRdr)
                Case Is = 0                 '데이터 없을시 처리 할 내용   
                    OleRdr.Close()
                Case Is = 1                 '데이터 있을시 처리 할 내용
                    aList.Add(New ClsComboDataSource("-1", "미지정"))
                    Do While (OleRdr.Read = True)
                        aList.Add(New ClsComboDataSource(OleRdr.Item("부서코드"), OleRdr.Item("부서명")))
                    Loop
                    OleRdr.Close()

                    cboDeptName.ValueMember = "CboValue"
                    cboDeptName.DisplayMember = "CboDisplay"
                    cboDeptName.DataSource = aList
                    ' Only the display column is shown, sized to the combo width less 20, with the
                    ' column headers hidden.
                    cboDeptName.Splits(0).DisplayColumns("CboValue").Visible = False
                    cboDeptName.Splits(0).DisplayColumns("CboDisplay").Width = cboDeptName.Width - 20
                    cboDeptName.ColumnHeaders = False
                    Try
                        cboDeptName.SelectedIndex = 0
                    Catch ex As Exception
                    End Try
                Case Is = -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Records the department on entry; cboLogis_Validating compares the selection against it and
    ''' changes the slip mode only when it differs.
    ''' </summary>
    Private Sub cboSite_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDeptName.Enter
        StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue
    End Sub

    Private Sub cboLogis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboDeptName.Validating
        If StartEditValue = CType(sender, C1.Win.C1List.C1Combo).SelectedValue Then Exit Sub
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If
    End Sub

    ''' <summary>
    ''' Loads lines from a production request into the grid, after first setting the mode from
    ''' lblSlipCode. A department must be chosen before anything else. The shared send and return
    ''' values are cleared before the search dialog fmFindProductionRequestByClientNo is shown
    ''' modally, and an empty ReciveValue1 afterwards means nothing was picked. The user then picks
    ''' Yes to append, No to replace the lines, or Cancel, the default.
    ''' </summary>
    Private Sub btnRequestSlipNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestSlipNo.Click
        '1.생산의뢰서 선택
        '2.이후 해당의뢰서의 의뢰정보 내역을 보여줌.
        '3.전표로 불러오기 참조 : 
        '                      추가, 
        '                      전표전체 바꾸기, 
        '                      취소
        If lblSlipCode.Text = "" Then
            SlipModeStatus(SlipEditStatType.SlipNewInput)
        Else
            SlipModeStatus(SlipEditStatType.SlipModify)
        End If
        If cboDeptName.SelectedIndex = 0 Then
            MessageBox.Show("사용부서가 선택되지 않았습니다." + vbCrLf +
                            vbCrLf +
                            "먼저 사용부서를 선택하세요.",
                            "사용부서 선택 확인",
                            MessageBoxButtons.OK)
            cboDeptName.Focus()
            Exit Sub
        End If
        Call InitReciveValue()
        Call InitSendValue()
        fmFindProductionRequestByClientNo.ShowDialog()
        If ReciveValue1 = "" Then Exit Sub

        Dim selKey As DialogResult = MessageBox.Show("전표의 마지막줄에 추가 - (예)" + vbCrLf +
                        vbCrLf +
                        "전표의 전체 입력값 지우고 새로 추가 - (아니오)" + vbCrLf +
                        vbCrLf +
                        "불러오기 취소는 (취소) 버튼을 누르세요.",
                        "추가 방법 확인",
                        MessageBoxButtons.YesNoCancel,
                        MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button3)
        Select Case selKey
            Case Windows.Forms.DialogResult.Yes
                ' AddLoadRequestSlip returns the request number only when lines were loaded, so a
                ' request with no lines or a failed query leaves the request-number box empty.
                txtRequestSlipNo.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddLast)
            Case Windows.Forms.DialogResult.No
                txtRequestSlipNo.Text = AddLoadRequestSlip(ReciveValue1, SlipListAddType.AddNew)
            Case Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Queries the lines of request ReqSlipNo, with item names from a left join and null quantities
    ''' and remarks turned into 0 and '', and writes them into the grid. Returns ReqSlipNo when the
    ''' query returned rows; otherwise it returns an empty string and leaves the grid untouched.
    ''' </summary>
    Private Function AddLoadRequestSlip(ByVal ReqSlipNo As String, ByVal LoadType As SlipListAddType) As String
        Dim rtn As String = ""
        Dim SqlText As String = ""

        '--------------------------------------------------------------------------------------------
        ' Select List
        '--------------------------------------------------------------------------------------------

        SqlText = "SELECT                                                                 " & vbCrLf
        SqlText += "     생산의뢰서브.CODE              AS 품목코드               " & vbCrLf
        SqlText += "    ,품목.품명                      AS 품명                   " & vbCrLf
        SqlText += "    ,생산의뢰서브.Number            AS 의뢰번호           " & vbCrLf
        SqlText += "    ,ISNULL(생산의뢰서브.수량,0)    AS 의뢰량                 " & vbCrLf
        SqlText += "    ,ISNULL(생산의뢰서브.비고,'')   AS 비고                   " & vbCrLf
        SqlText += "FROM                                                          " & vbCrLf
        SqlText += "    [생산의뢰-SUB] AS 생산의뢰서브 LEFT JOIN 품목코드 AS 품목 " & vbCrLf
        SqlText += "    ON 생산의뢰서브.CODE = 품목.품목코드                      " & vbCrLf

        SqlText += "WHERE                                                         " & vbCrLf
        SqlText += "    NUMBER = '" & SqlEscape(ReqSlipNo) & "'                              " & vbCrLf
        SqlText += "ORDER BY                                                      " & vbCrLf
        SqlText += "    SUBKEY                                                    " & vbCrLf

        '----------------------------------------------------------------------------------------------------
        ' Select query sting 완료
        '----------------------------------------------------------------------------------------------------
        Try
            Select Case RunQrySelect(SqlText, OleRdr)
                Case Is = 0                 '데이터 없을시 처리 할 내용   
                    OleRdr.Close()
                Case Is = 1                 '데이터 있을시 처리 할 내용
                    '전표에 추가하시겠습니까? 아니면 전표 전체 변경하시겠습니까?
                    If LoadType = SlipListAddType.AddNew Then
                        ' AddNew empties the grid to the header plus one blank row. For AddLast, a
                        ' blank row is added first only when the last row already holds an item
                        ' code, so loaded lines start on a blank row instead of overwriting an
                        ' entered line.
                        fGrid.Rows.Count = 1
                        fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
                        fGrid.Rows.Add()
                    ElseIf Not IsNothing(fGrid(fGrid.Rows.Count - 1, "품목코드")) Then
                        fGrid.Rows.Add()
                    End If

                    Do While (OleRdr.Read = True)
                        fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid(fGrid.Rows.Count - 1, "의뢰번호") = OleRdr.Item("의뢰번호")
                        fGrid(fGrid.Rows.Count - 1, "의뢰량") = OleRdr.Item("의뢰량")
                        fGrid(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        ' Loaded lines get 생산량 0, so InputDataOK refuses to save until a quantity
                        ' is entered on each of them.
                        fGrid(fGrid.Rows.Count - 1, "생산량") = 0
                        fGrid(fGrid.Rows.Count - 1, "특이사항") = ""
                        fGrid.Rows.Add()
                    Loop
                    Call GridNumbering(fGrid)
                    OleRdr.Close()

                    rtn = ReqSlipNo
                Case Is = -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Return rtn

    End Function

    ''' <summary>
    ''' Steps over columns that cannot be edited. Moving right onto one moves one column further
    ''' right, and moving left onto one that is non-editable or hidden moves one column further
    ''' left. A change that stays in the same column, such as a row move, is left alone.
    ''' </summary>
    Private Sub fGrid_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        If e.NewRange.c1 > e.OldRange.c1 Then
            If Not fGrid.Cols(e.NewRange.c1).AllowEditing Then fGrid.Col = e.NewRange.c1 + 1
        ElseIf e.NewRange.c1 < e.OldRange.c1 Then
            If Not fGrid.Cols(e.NewRange.c1).AllowEditing Or Not fGrid.Cols(e.NewRange.c1).Visible Then fGrid.Col = e.NewRange.c1 - 1
        Else

        End If
    End Sub

    ''' <summary>
    ''' Copies 의뢰량 into 생산량 on each grid row where 의뢰량 is filled and non-zero. Example: 의뢰량 12 sets
    ''' 생산량 to 12, while an empty or zero 의뢰량 leaves 생산량 as it was.
    ''' </summary>
    Private Sub ProductionRequestComplete()
        '----------------------------------
        'Copy 의뢰량 to 생산량 
        '----------------------------------
        Dim rowIndex As Integer
        For rowIndex = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid.Item(rowIndex, "의뢰량")) Then Continue For
            If fGrid.Item(rowIndex, "의뢰량") = 0 Then Continue For
            fGrid.Item(rowIndex, "생산량") = fGrid.Item(rowIndex, "의뢰량")
        Next
    End Sub


    ''' <summary>
    ''' Pairs with txtRequestSlipNo_GotFocus by calling the shared lost-focus colouring.
    ''' </summary>
    Private Sub txtRequestSlipNo_LostFocus(sender As Object, e As EventArgs) Handles txtRequestSlipNo.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Toggles the day list between 70% of the form height and the height saved at load; a form 800
    ''' pixels high gives CInt(800 * 0.7) = 560. btnExit_Click also restores the saved height before
    ''' it will close the form.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(sender As Object, e As EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig = False Then
            gbDayList.Height = CInt(Me.Height * 0.7)
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the grid's input mode into Hangul on each cell entry, checking first so the mode is set
    ''' only when it differs.
    ''' </summary>
    Private Sub fGrid_EnterCell(sender As Object, e As EventArgs) Handles fGrid.EnterCell
        If fGrid.ImeMode <> ImeMode.Hangul Then fGrid.ImeMode = ImeMode.Hangul
    End Sub
End Class
