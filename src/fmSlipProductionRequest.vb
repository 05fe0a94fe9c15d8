''' <summary>
''' Edits slips stored in a header table and a line table: fGridDayList lists the slips for the date
''' in dtSlipDate, and selecting one copies its header into the text boxes and reads its lines into
''' fGrid. Saving runs InputDataOK, then SaveSlip sends one T-SQL batch built by MakeSqlNew or
''' MakeSqlUpdate, chosen by whether lblSlipCode is empty; on success the list is reloaded and
''' SlipInit clears the form. Deleting follows the same path through DeleteSlip and MakeSqlDelete.
''' StartEditValue holds a control's value from when editing began, and shared Send/Recive globals
''' carry search text and results to and from lookup dialogs.
''' </summary>
Public Class fmSlipProductionRequest
    '----------------------------------------------------------------------
    Dim tmpGdsKey As String = ""
    ''' <summary>
    ''' Value a control held when the user began working with it. It is set by fGrid_StartEdit, by
    ''' entering the three text boxes or dtReleaseDate, and by MenuCalled. The validating handlers
    ''' compare against it so they can skip lookups when nothing changed, and fGrid_ValidateEdit
    ''' puts it back into the editor when an item search is cancelled. One field serves every
    ''' control, so it only means something for the control entered most recently.
    ''' </summary>
    Dim StartEditValue As String = ""
    '----------------------------------------------------------------------
    '입력값 체크
    Private Function InputDataOK() As Boolean
        ' Returns True only when a client code is set, at least one fGrid data row has a "품목코드"
        ' value, and every such row has a "수량" value. Otherwise it shows a message, may move
        ' focus, and returns False. Row 0 is the header, so both loops start at 1. The trims below
        ' write back into the controls, so the SQL builders later read the trimmed text.
        InputDataOK = True
        '--------------------------------------------------------------------------------
        Dim i As Integer
        ' Becomes True as soon as one data row holds an item code.
        Dim result As Boolean = False
        InputDataOK = False
        ' Trimming first means a code made only of spaces counts as no client below.
        lblClientCode.Text = Trim(lblClientCode.Text)

        txtSiteName.Text = Trim(txtSiteName.Text)
        txtClientEmp.Text = Trim(txtClientEmp.Text)


        ' The return value is already False at this point, so Exit Function reports failure. Focus
        ' goes to the name box because lblClientCode is filled by the client search that runs when
        ' that box is left.
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Exit Function
        End If

        ' An exception thrown while scanning is caught and ignored, so validation then continues
        ' with the quantity check below.
        Try
            ' Every data row is scanned, so a grid holding only rows without an item code, however
            ' many, counts as having no items.
            For i = 1 To fGrid.Rows.Count - 1
                If Not IsNothing(fGrid.Item(i, "품목코드")) Then result = True
            Next i
            If result = False Then
                InputDataOK = False
                MessageBox.Show("의뢰내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbNewLine & vbNewLine & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception

        End Try

        ' Rows without an item code are skipped, so the empty trailing row added by Enter and
        ' SlipInit does not block saving. Example: row 1 has a code and quantity 3, row 2 is
        ' empty, and row 3 has a code but no quantity. Row 2 is passed over, and row 3 stops the
        ' save with the quantity message.
        For i = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid.Item(i, "품목코드")) Then
                Continue For
            Else
                If IsNothing(fGrid.Item(i, "수량")) Then
                    InputDataOK = False
                    MessageBox.Show("수량이 지정되지 않았습니다." & vbNewLine & vbNewLine & _
                                       "품목 수량을 입력 하세요.", "내역 에러", _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Error)
                    Exit Function
                End If

            End If
        Next i

        ' This line is reached only when the client, item and quantity checks all pass. Each of
        ' them has already returned False on failure.
        InputDataOK = True
        '------------------------------------------------------------------------------------------
    End Function
    Private Function DeleteSlip() As Boolean
        ' Returns True only when RunQryInsert returns 0 for the batch from MakeSqlDelete. A return
        ' of -1 gives False with no message here. Any other value shows a generic stop message,
        ' and an exception shows its text. In every failing case, btnDelete_Click then shows its
        ' own failure box.
        DeleteSlip = False
        Dim sqlString As String = ""
        sqlString = MakeSqlDelete()
        Debug.Print(sqlString)
        Try
            Select Case RunQryInsert(sqlString)
                Case -1
                    '에러발생함.
                Case 0
                    DeleteSlip = True
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        ' Returns True only when RunQryInsert returns 0 for the batch built for st. Other codes
        ' and exceptions are reported as in DeleteSlip, and btnSave_Click clears the form only on
        ' True, so the user's input stays on screen after a failure.
        SaveSlip = False
        Dim i As Integer = 1
        Dim sqlString As String = ""
        ' btnSave_Click passes TypeUpdateSave when lblSlipCode holds a number and TypeNewSave
        ' otherwise.
        Select Case st
            Case EnumSaveType.TypeNewSave
                sqlString = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                sqlString = MakeSqlUpdate()
            Case Else
        End Select
        Debug.Print(sqlString)
        Try
            Select Case RunQryInsert(sqlString)
                Case -1
                    '에러발생함.
                Case 0
                    '전표 입력 성공.
                    SaveSlip = True
                    ' After a successful run, the report key is taken from ReciveValue1; both
                    ' generated batches end by selecting the slip number. Auto-print depends on
                    ' the registry value written by chkAutoPrint_CheckedChanged and is tested with
                    ' <> "0", so any stored value other than "0" prints. Load, by contrast, checks
                    ' the box only for "1".
                    Debug.Print(ReciveValue1)
                    '---------------------------------------------------------------------------------------
                    If Reg_Get_Value("SOFTWARE",
                                 REGKEY_APPNAME, _
                                 "SLIP_AUTOPRINT_PRODUCTIONREQUEST", "0") <> "0" Then
                        ' PrintPreviewType is set from the checkbox immediately before each
                        ' PrtReport call, here and in btnSlipPrint_Click, so the report follows
                        ' the option shown on screen at that moment.
                        PrintPreviewType = chkPrintPreview.Checked
                        PrtReport("생산의뢰서", ReciveValue1, "", "", "", "", "")
                    End If
                    '---------------------------------------------------------------------------------------
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        ' Runs for each changed cell. With no client chosen, it moves focus to txtClientName and
        ' shows the error instead of recalculating. Otherwise the row goes to CalcGridRow, and any
        ' exception from it is ignored.
        If lblClientCode.Text.Trim = "" Then
            txtClientName.Focus()
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Error)
        Else
            Try
                CalcGridRow(e.Row)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        ' Captures the cell's value before editing so fGrid_ValidateEdit can restore it. An empty
        ' cell gives Nothing, so ToString below throws and the Try only prints the exception text.
        StartEditValue = fGrid.GetData(e.Row, e.Col)
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes Enter act like Tab in the header controls. SelectNextControl is called going forward,
    ''' tab stops only, into nested controls, and wrapping after the last control. Leaving
    ''' txtClientEmp this way also sets fGrid's current column to "품명", so the grid is positioned at
    ''' the item name column when it is reached.
    ''' </summary>
    Private Sub txtClientName_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress, txtSiteName.KeyPress, txtClientEmp.KeyPress, dtSlipDate.KeyPress, dtReleaseDate.KeyPress
        '-------------------------------------------------------------------------------------------------------------------
        ' process this event only for textbox control of form.
        '-------------------------------------------------------------------------------------------------------------------

        If e.KeyChar = ChrW(Keys.Return) Then
            '-------------------------------------------------------------------------------------------------------------------
            ' disabling the beeps
            '-------------------------------------------------------------------------------------------------------------------
            e.Handled = True

            '-------------------------------------------------------------------------------------------------------------------
            ' send Tab key(focus control next in for tab order to Selects control text box) 
            '-------------------------------------------------------------------------------------------------------------------
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            '-------------------------------------------------------------------------------------------------------------------

            If CType(sender, System.Windows.Forms.Control).Name = "txtClientEmp" Then fGrid.Col = fGrid.Cols("품명").Index
        End If
    End Sub

    ''' <summary>
    ''' Handles keys while fGrid is not in edit mode. Enter advances one cell, Delete removes rows,
    ''' Ctrl+C copies an item code, Ctrl+V pastes into the item name editor, and any other key turns
    ''' AllowEditing back on.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Dim i As Integer = 0

        '----------------------------------------------------------------------------
        Debug.Print("fGrid_KeyDown")
        '-------------------------------------------------------
        '#### 참고 LostFocus 가 Validating 보다 먼저 발생됨.
        '-------------------------------------------------------

        Select Case e.KeyCode
            Case Keys.Enter
                '----------------------------------------------------------------
                ' disabling the beeps
                '----------------------------------------------------------------
                e.SuppressKeyPress = True

                '----------------------------------------------------------------
                ' fGrid Cell Move Next
                '----------------------------------------------------------------
                Try
                    ' The catch below treats an IndexOutOfRangeException from this step as being
                    ' at the last column. A row without an item code sends the caret back to "품명"
                    ' on the same row. A coded row moves to the next row; when there is none, a
                    ' row is added, selected and renumbered before the caret goes to "품명". Other
                    ' exceptions are ignored.
                    fGrid.Col += 1
                Catch ex As IndexOutOfRangeException
                    If IsNothing(fGrid.Item(fGrid.Row, "품목코드")) Then
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        '### 더이상 수정 가능한 컬럼이 존재 하지 않으면  
                        ' 다음 줄로 이동하고 첫번째 칼럼으로 이동.
                        '----------------------------------------------------------------
                        Try
                            fGrid.Row += 1
                        Catch ex2_IndexOutOfRangeException As IndexOutOfRangeException
                            '----------------------------------------------------------------
                            fGrid.Rows.Add()
                            ' Rows.Count - 1 is the row just added, and GridNumbering then numbers
                            ' every row including it.
                            fGrid.Row = fGrid.Rows.Count - 1
                            GridNumbering(fGrid)
                            '----------------------------------------------------------------
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If
                Catch ex As Exception
                End Try
            ' The confirmation defaults to Cancel (Button2), so pressing Enter on the dialog keeps
            ' the rows.
            Case Keys.Delete
                '----------------------------------------------------------------
                ' 줄 삭제 처리 부분
                '----------------------------------------------------------------
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", _
                        MessageBoxButtons.OKCancel, _
                        MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2) <> vbOK Then
                    Exit Sub
                End If
                ' When one row is selected, fGrid.Row is removed. Otherwise RemoveRange takes r2 -
                ' (r1 - 1) rows, which is r2 - r1 + 1: with r1 = 3 and r2 = 5 it removes rows 3, 4
                ' and 5.
                If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                    '행이 한개만 선택 된 경우
                    fGrid.Rows.Remove(fGrid.Row)
                Else
                    fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                End If
                '-------------------------------------------------------
                If fGrid.Rows.Count < 2 Then
                    '-------------------------------------------------
                    ' 초기화 함수에서 row 수 관련 문제가 있어 추가...
                    fGrid.Rows.Count = 2
                    ' When only the header is left, the grid is grown back to two rows and row 1
                    ' is reset by InitSlipGridRow. This guarantees there is always one data row to
                    ' type into.
                    InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    '-------------------------------------------------
                End If
                ' Renumbering runs after every delete so the row numbers stay consecutive.
                GridNumbering(fGrid)
                '-------------------------------------------------------
                e.Handled = True
                fGrid.Col = fGrid.Cols("품명").Index
                '----------------------------------------------------------------
            Case Keys.C And e.Control
                ' Keys.C And e.Control is a value, not a test. True converts to -1, so the result
                ' is Keys.C when Ctrl is down and 0 when it is not, which makes the case match
                ' only Ctrl+C. Ctrl+V and fmSlipMech_KeyDown use the same form. Row 0 is the
                ' header and -1 means no row, so both cases need a data row.
                If fGrid.Row < 1 Then Exit Sub
                ' Copies only the current row's item code, not its name or quantity.
                Call ClipboardSet(fGrid.Item(fGrid.Row, "품목코드"))
            Case Keys.V And e.Control
                If fGrid.Row < 1 Then Exit Sub
                ' Pasting goes through the item name editor rather than straight into the cell.
                ' The clipboard text is placed in the editor and END moves the caret after it, so
                ' committing runs fGrid_ValidateEdit and its item search exactly as typed text
                ' would.
                fGrid.Col = fGrid.Cols("품명").Index
                fGrid.StartEditing()
                fGrid.Editor.Text = ClipboardGet()
                SendKeys.Send("{END}")
            Case Else
                fGrid.AllowEditing = True
        End Select
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 그리드 에딧 모드에서 키 다운 이벤트
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        '----------------------------------------------------------------------------
        Debug.Print("fGrid_KeyDownEdit")
        '-------------------------------------------------------
        '#### 참고 LostFocus 가 Validating 보다 먼저 발생됨.
        '-------------------------------------------------------

        Select Case e.KeyCode
            ' In edit mode, Enter is handled here only at the last column. On the last row, a new
            ' row is added, numbered, scrolled to the top with TopRow, and the caret is set to
            ' "품명". On an earlier row, the caret moves down one row to "품명". Elsewhere the grid's
            ' own Enter behaviour applies. Example: with Rows.Count 4, Enter at row 3 in the last
            ' column adds row 4.
            Case Keys.Enter
                '----------------------------------------------------------------
                ' fGrid Cell Move Next
                '----------------------------------------------------------------
                If fGrid.Row = fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Rows.Add()
                    fGrid.Row = fGrid.Rows.Count - 1
                    GridNumbering(fGrid)
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                    Exit Sub
                End If
                If fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    '### 레코드 수보다 현재로우가 적고, 현재 칼럼이 마지막 칼럼이면 다음줄로 이동하고 첫번째 수정가능 칼럼으로...
                    fGrid.Row += 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                Else
                    '----------------------------------------------------------------
                    ' Do Default
                    '----------------------------------------------------------------
                End If
        End Select
    End Sub
    Private Sub fGrid_ValidateEdit(sender As Object, e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        ' Item names can be entered only after a client is chosen. Otherwise the edit is
        ' cancelled, the editor is emptied and focus goes to txtClientName.
        If e.Col = fGrid.Cols("품명").Index And lblClientCode.Text.Trim = "" Then
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Error)
            e.Cancel = True
            fGrid.Editor.Text = ""
            txtClientName.Focus()
            Exit Sub
        End If
        '--------------------------------------------------------------
        If e.Col = fGrid.Cols("품명").Index Then
            '-----------------------------------------------------------------
            ' 수정사항 체크
            '-----------------------------------------------------------------
            If fGrid.Editor.Text.Equals(fGrid.Item(e.Row, e.Col)) Then Exit Sub
            '-----------------------------------------------------------------

            InitReciveValue()

            ' Only an edited "품명" that differs from the stored cell value reaches this point. The
            ' ReciveValue globals were just reset, so an empty ReciveValue1 afterwards can only
            ' mean the search chose nothing, not a leftover result from an earlier dialog. The
            ' search is given the grid, the event arguments and StartEditValue.
            mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, "")
            ' With no choice, the previous text goes back into the editor and the edit is
            ' cancelled, so the cell keeps its old item.
            If ReciveValue1 = "" Then
                fGrid.Editor.Text = StartEditValue
                e.Cancel = True
            Else
                '-----------------------------------------------------------
                Call InitSlipGridRow(fGrid, e.Row)
                '-----------------------------------------------------------
                ' 줄 단위로 설정
                '-----------------------------------------------------------
                fGrid.Item(fGrid.Row, "품목코드") = ReciveValue1
                ' A chosen item resets the row with InitSlipGridRow and writes ReciveValue1 to
                ' "품목코드". The editor then holds the trimmed ReciveValue2, so the name committed to
                ' "품명" is the one returned by the search, not the typed text.
                fGrid.Editor.Text = Trim(ReciveValue2)
            End If
        End If
    End Sub
    Private Sub CalcGridRow(ByVal r As Integer)
        Try
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    Private Sub txtClientName_Enter(sender As Object, e As System.EventArgs) Handles txtClientName.Enter, txtSiteName.Enter, txtClientEmp.Enter
        ' Records the box's text on entry so txtClientName_Validating can tell whether the client
        ' name was edited. txtSiteName and txtClientEmp set it too, but no handler in this class
        ' compares their values.
        StartEditValue = CType(sender, System.Windows.Forms.TextBox).Text.ToString
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub txtClientName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating
        '-------------------------------------------------------------------------------------------------------------------
        Dim StrSenderName As String = CType(sender, System.Windows.Forms.TextBox).Name.ToString

        ' Only txtClientName is wired to this handler, so only its case runs.
        Select Case StrSenderName

            Case "txtClientName"

                ' An unchanged name skips the client search.
                If StartEditValue = txtClientName.Text.Trim Then Exit Sub
                ' Emptying the name clears the whole form through SlipInit, including a loaded
                ' slip's number and on-screen lines. Nothing is deleted in the database.
                If txtClientName.Text.Trim = "" Then SlipInit() : Exit Sub
                '-----------------------------------------------------------
                ' 데이터 변경이 없으면 거래처 찾기 창 호출 필요 없음.
                '-----------------------------------------------------------
                InitReciveValue()
                '-------------------------------------------------------------------------------
                Try
                    ' The typed text goes to the search dialog in SendValue1. After the modal
                    ' dialog closes, ReciveValue1 and ReciveValue2 are read as the chosen client's
                    ' code and name.
                    SendValue1 = txtClientName.Text.Trim
                    fmSlipFindClientMech.ShowDialog()

                    ' With no choice, the old name is restored. The code label is cleared only
                    ' when lblSlipCode is empty, so a loaded slip keeps its client code.
                    If ReciveValue1 = "" Then
                        txtClientName.Text = StartEditValue
                        If lblSlipCode.Text = "" Then lblClientCode.Text = ""
                    Else
                        txtClientName.Text = ReciveValue2
                        lblClientCode.Text = ReciveValue1
                    End If
                Catch ex As Exception
                End Try
            Case "txtProductionRequest"

            Case Else

        End Select
    End Sub

    Private Sub txtClientName_ModifiedChanged(sender As Object, e As System.EventArgs) Handles txtClientName.ModifiedChanged, txtSiteName.ModifiedChanged, txtClientEmp.ModifiedChanged
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 다른 프로그램에서 호출시.
    '----------------------------------------------------------------------------------------------
    Public Sub MenuCalled(sender As Object, e As System.EventArgs)
        '-------------------------------------------------------------------------------------------------------------------
        ' Other Program Call Process
        '-------------------------------------------------------------------------------------------------------------------
        If formSendKey <> "" Then
            '-----------------------------------------------------------------------------
            ' 변수가 전달됨.
            '-----------------------------------------------------------------------------
            Call btnNew_Click(sender, e)
            ' This branch runs when a client is preset. btnNew_Click clears the form first,
            ' subject to the add permission. The code and name are then written directly, without
            ' running the client search.
            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName
            txtClientName.Focus()
            StartEditValue = txtClientName.Text.Trim
            ' The preset name is recorded as StartEditValue. Leaving the box then finds no change,
            ' so the client search is skipped.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            '-----------------------------------------------------------------------------
        ElseIf formSendSlipNo <> "" Then
            '-----------------------------------------------------------------------------
            ' 전표번호 인자 전달됨.
            '-----------------------------------------------------------------------------
            dtSlipDate.Value = formSendSlipDate
            ' Setting dtSlipDate raises ValueChanged when the date differs, which reloads that
            ' day's list. FindRow then searches "생산의뢰전표번호" from row 1, case-sensitive, full-match
            ' and wrapping. When the number is absent, FindRow gives -1, and fGridDayList_Click
            ' returns at its Row < 1 guard.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("생산의뢰전표번호").Index, True, True, True)
            Call fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                ' When a line key is given, the matching "subkey" row in fGrid is selected after
                ' fGridDayList_Click has loaded the slip's lines.
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            End If
            '-----------------------------------------------------------------------------
        Else
            '-----------------------------------------------------------------------------
            ' Do Default
            '-----------------------------------------------------------------------------
        End If
        '-----------------------------------------------------------------------------
        formSendKey = ""
        ' All five handoff globals are emptied after every call. A later MenuCalled with nothing
        ' set therefore takes the default branch instead of repeating the last request.
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
    End Sub

    Private Sub btnCloseOption_Click(sender As System.Object, e As System.EventArgs) Handles btnCloseOption.Click
        pnlOption.Visible = False
    End Sub

    Private Sub lblOption_DoubleClick(sender As Object, e As System.EventArgs) Handles lblOption.DoubleClick
        ' Double-clicking the label toggles the option panel, and opening it puts focus on
        ' chkAutoPrint.
        If pnlOption.Visible = False Then
            pnlOption.Visible = True
            chkAutoPrint.Focus()
        Else
            pnlOption.Visible = False
        End If
    End Sub

    Private Sub chkAutoPrint_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        ' Stores "1" or "0". SaveSlip reads this registry value, not the checkbox, when deciding
        ' whether to print after a save, and fmSlipBuyOrder_Load turns it back into the checkbox
        ' state.
        If chkAutoPrint.Checked Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINT_PRODUCTIONREQUEST", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINT_PRODUCTIONREQUEST", "0")
        End If
    End Sub
    Private Sub chkPrintPreview_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkPrintPreview.CheckedChanged
        ' Stores the preview choice so fmSlipBuyOrder_Load can restore it. Printing itself reads
        ' chkPrintPreview.Checked directly.
        If chkPrintPreview.Checked Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEW_PRODUCTIONREQUEST", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEW_PRODUCTIONREQUEST", "0")
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' - key down / up 이벤트에서 파라메터 값은 주 이벤트 발생 control 전달..
    ' - 모든 control 에서 발생하다.
    ' - e.keycode or keychar
    '-------------------------------------------------------------------------------------------------------------------

    Private Sub fmSlipMech_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim keyBusy As Object
        ' Function keys mirror the buttons: F3 new, F5 save, F7 print, F8 toggles the due date
        ' picker, F9 delete. Ctrl+F11 opens the option panel, and F11 reloads the selected
        ' day-list slip. Alt with arrows, Home or keypad plus moves the date or resizes the list.
        ' Save, print and delete are skipped while their buttons are disabled, and each button
        ' handler applies its own permission check.
        Select Case e.KeyCode
            Case Keys.F3
                '----------------------------------------------------------------
                btnNew_Click(sender, e)
                '----------------------------------------------------------------
            Case Keys.F5
                '----------------------------------------------------------------
                If btnSave.Enabled = False Then Exit Sub
                keyBusy = True
                btnSave_Click(sender, e)
                keyBusy = False
                '----------------------------------------------------------------
            Case Keys.F7
                '----------------------------------------------------------------
                If btnSlipPrint.Enabled = False Then Exit Sub
                btnSlipPrint_Click(sender, e)
                '----------------------------------------------------------------
            Case Keys.F8
                lblVisibleReleaseDate_Click(sender, e)
                '----------------------------------------------------------------
            Case Keys.F9
                '----------------------------------------------------------------
                If btnDelete.Enabled = False Then Exit Sub
                keyBusy = True
                btnDelete_Click(sender, e)
                keyBusy = False
                '----------------------------------------------------------------
            Case Keys.F11 And e.Control
                ' Keys.F11 And e.Control yields Keys.F11 only while Ctrl is held, and 0 otherwise.
                ' Select Case takes the first matching case, so this case must stay above plain
                ' F11, or Ctrl+F11 would reload the slip instead.
                lblOption_DoubleClick(sender, e)
            Case Keys.F11
                Dim debug_flag As Object = False
                ' Plain F11 focuses the list and reloads the slip in its current row, the same as
                ' clicking it.
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            Case e.Alt And Keys.Left
                ' e.Alt And Keys.Left gives Keys.Left only while Alt is down, so each of these
                ' cases matches only an Alt combination. e.Handled stops further handling of the
                ' key. Focus moves to the list, which the date buttons then reload through
                ' dtSlipDate_ValueChanged.
                e.Handled = True
                fGridDayList.Focus()
                btnPrevDay_Click(sender, e)
            Case e.Alt And Keys.Right
                e.Handled = True
                fGridDayList.Focus()
                btnNextDay_Click(sender, e)
            Case e.Alt And Keys.Up
                e.Handled = True
                fGridDayList.Focus()
                btnPrevMonth_Click(sender, e)
            Case e.Alt And Keys.Down
                e.Handled = True
                fGridDayList.Focus()
                btnNextMonth_Click(sender, e)
            Case e.Alt And Keys.Home
                e.Handled = True
                fGridDayList.Focus()
                btnToDay_Click(sender, e)
            Case e.Alt And Keys.Add
                e.Handled = True
                ' Keys.Add is the numeric keypad plus. The list height toggles just as it does on
                ' a double-click of its group box.
                gbDayList_DoubleClick(sender, e)
                fGridDayList.Focus()
            Case Else
        End Select
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub btnSlipPrint_Click(sender As Object, e As System.EventArgs) Handles btnSlipPrint.Click
        '-------------------------------------------------------------------------------------------------------------------
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        '-------------------------------------------------------------------------------------------------------------------
        If lblSlipCode.Text <> "" Then
            ' Only a loaded slip can be printed. The slip date and number are also placed in
            ' SendValue1 and SendValue2, while PrtReport receives the number directly.
            SendValue1 = dtSlipDate.Value.ToShortDateString
            SendValue2 = lblSlipCode.Text
        Else
            MessageBox.Show("인쇄할 전표를 먼저 선택하세요...", "전표선택오류", _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Warning)
            Exit Sub
        End If
        '-----------------------------------------------------------------

        PrintPreviewType = chkPrintPreview.Checked
        PrtReport("생산의뢰서", lblSlipCode.Text.Trim, "", "", "", "", "")

    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub btnNew_Click(sender As Object, e As System.EventArgs) Handles btnNew.Click
        '-------------------------------------------------------------------------------------------------------------------
        If UserPermission.P_SLIP_생산의뢰_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        '-------------------------------------------------------------------------------------------------------------------
        Call SlipInit()
        txtClientName.Focus()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표 저장 처리 함수.
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click
        '-------------------------------------------------------------------------------------------------------------------

        btnSave.Focus()
        ' Focus was moved to btnSave first so the control being edited loses focus, letting its
        ' pending edit and Validating run before InputDataOK reads the values. Validation comes
        ' before the permission check. A number in lblSlipCode then selects an update, which needs
        ' the modify permission; otherwise a new slip is saved, which needs the add permission.
        If InputDataOK() = False Then Exit Sub
        '-------------------------------------------------------------------------------------------------------------------
        If lblSlipCode.Text.Trim <> "" Then
            '-------------------------------------------------------------------------------------------------------------------
            If UserPermission.P_SLIP_생산의뢰_MOD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Exit Sub
            End If
            If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                ' ReloadDailyLIst loads row 1 of the refreshed list into the form, and SlipInit
                ' then clears it. After a successful save, the form is therefore empty for the
                ' next slip while the list is refreshed.
                ReloadDailyLIst()
                Call SlipInit()
                txtClientName.Focus()
            End If
        Else
            '-------------------------------------------------------------------------------------------------------------------
            If UserPermission.P_SLIP_생산의뢰_ADD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The new-slip path ends the same way: refresh the list, clear the form, focus the
            ' client name.
            If SaveSlip(EnumSaveType.TypeNewSave) Then
                ReloadDailyLIst()
                SlipInit()
                txtClientName.Focus()
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As System.EventArgs) Handles btnDelete.Click

        '-------------------------------------------------------------------------------------------------------------------
        If UserPermission.P_SLIP_생산의뢰_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        '----------------------------------------------------------------------------------------------------
        btnDelete.Focus()
        ' Permission is checked before anything else. A slip must then be loaded, and the
        ' confirmation defaults to Cancel because the delete cannot be undone.
        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표를 먼저 선택하세요...", "전표선택오류", _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Warning)
            Exit Sub
        Else
            If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbNewLine & vbNewLine & _
                            "주 의 : 삭제 후에는 복구 되지 않습니다.!!!", "경고: 삭제 확인", _
                            MessageBoxButtons.OKCancel, _
                            MessageBoxIcon.Warning, _
                            MessageBoxDefaultButton.Button2) <> vbOK Then Exit Sub
        End If
        ' The order differs from saving: the form is cleared first and the list reloaded after.
        ' ReloadDailyLIst loads row 1 when the day still has slips, so the first remaining slip is
        ' shown after a delete.
        If DeleteSlip() Then
            SlipInit()
            ReloadDailyLIst()

            txtClientName.Focus()
            MessageBox.Show("삭제가 성공하였습니다.", "확인", _
                                           MessageBoxButtons.OK, _
                                           MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", _
                                           MessageBoxButtons.OK, _
                                           MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
        ' Exit closes in stages. A visible option panel is hidden first, then an enlarged day list
        ' is restored to DayListHeight, and only a press with neither open disposes the form.
        ' Example: with the panel open and the list enlarged, closing takes three presses.
        If pnlOption.Visible = True Then
            pnlOption.Visible = False
        ElseIf DayListHeightIsBig Then
            Me.gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            MyBase.Dispose()
        End If
    End Sub

    Private Sub fGridDayList_Click(sender As Object, e As System.EventArgs) Handles fGridDayList.Click
        ' Row 0 is the header and -1 means no row, so only data rows load a slip.
        If fGridDayList.Row < 1 Then Exit Sub
        '--------------------------------------------------------------------------
        Call ReloadSlipData(fGridDayList.Row)
        '--------------------------------------------------------------------------
    End Sub

    Private Sub dtSlipDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ' Every date change reloads the day list, including changes made by the navigation buttons
        ' and the Alt shortcuts.
        Call ReloadDailyLIst()
        '--------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' AddMonths keeps the day of month where it can and otherwise clamps to the month's last day,
    ''' so one month back from day 31 can land on day 30 or earlier. Each of these buttons reloads
    ''' the list through dtSlipDate_ValueChanged.
    ''' </summary>
    Private Sub btnPrevMonth_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevMonth.Click
        '--------------------------------------------------------------------------
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
        '--------------------------------------------------------------------------
    End Sub

    Private Sub btnPrevDay_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevDay.Click
        '--------------------------------------------------------------------------
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
        '--------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Now includes the time of day; ReloadDailyLIst drops it when filling the list.
    ''' </summary>
    Private Sub btnToDay_Click(sender As System.Object, e As System.EventArgs) Handles btnToDay.Click
        '--------------------------------------------------------------------------
        dtSlipDate.Value = Now()
        '--------------------------------------------------------------------------
    End Sub

    Private Sub btnNextDay_Click(sender As System.Object, e As System.EventArgs) Handles btnNextDay.Click
        '--------------------------------------------------------------------------
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
        '--------------------------------------------------------------------------
    End Sub

    Private Sub btnNextMonth_Click(sender As System.Object, e As System.EventArgs) Handles btnNextMonth.Click
        '--------------------------------------------------------------------------
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
        '--------------------------------------------------------------------------
    End Sub

    Private Sub fGridDayList_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        '-----------------------------------------------------------------------------
        Try
            ' The form is cleared on every row or column change. A slip is reloaded only when both
            ' the old and new ranges are valid, so a change from no selection leaves the form
            ' empty. ReloadSlipData clears the form again itself, so this SlipInit matters only
            ' when nothing is reloaded. Exceptions are ignored.
            Call SlipInit()
            Dim reloaded As Object
            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                Call ReloadSlipData(e.NewRange.r1)
                reloaded = True
            End If

        Catch ex As Exception

        End Try

    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표번호 바뀌면 
    '--> lblSlipCode_TextChanged 이벤트가 발생함. 
    '--> 수정버튼 활성화, 삭제버튼 비활성화 시키던 코드에서 사용하였으나... 
    '--> 수정모드로 항시 처리되므로 사용하지 않음.. 
    '--> ### 수정모드로 항시처리되면 전표번호 영역 비활성화 필요, 성능상 기능추가 필요 없음.
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub lblSlipCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblSlipCode.TextChanged
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표 초기화 (새로작성) 공통사용부분
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub SlipInit()

        Dim result As Object = False
        '-------------------------------------------------------------------------------------------------------------------
        ' CONTROL 개별 초기화 
        '-------------------------------------------------------------------------------------------------------------------
        fGrid.Rows.Count = 1
        ' Rows.Count = 1 keeps only the header, and one empty data row is added so row 1 always
        ' exists to type into. While that row has no item code, InputDataOK and the SQL builders
        ' skip it.
        fGrid.Rows.Add()
        '-------------------------------------------------------------------------------------------------------------------
        lblSlipCode.Text = ""
        ' With lblSlipCode emptied just above, the next save inserts a new slip. Clearing
        ' lblClientCode makes grid edits ask for a client again.
        txtClientName.Text = ""
        lblClientCode.Text = ""
        '-------------------------------------------------------------------------------------------------------------------
        dtReleaseDate.Value = Now()
        ' A new slip starts with today's due date shown. A visible picker is what makes the SQL
        ' builders store a due date, so the user hides it with F8 or lblVisibleReleaseDate to
        ' store Null instead.
        dtReleaseDate.Visible = True
        '-------------------------------------------------------------------------------------------------------------------
        txtSiteName.Text = ""
        txtClientEmp.Text = ""
        lblEmpId.Text = ""


        '-------------------------------------------------------------------------------------------------------------------
        ' 사용 가능 단추 조절
        '-------------------------------------------------------------------------------------------------------------------
        btnSave.Enabled = True
        ' All three action buttons are enabled on every reset. Each handler then applies its own
        ' permission and slip checks.
        btnDelete.Enabled = True
        btnSlipPrint.Enabled = True
        '-------------------------------------------------------------------------------------------------------------------
        ' control 활성화..
        '-------------------------------------------------------------------------------------------------------------------
        txtClientName.Enabled = True
        '-------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Restores the two grids' font and the two print options from the registry, using a default
    ''' font name and size 9 when a value is absent. It then points the day-list adapter at the
    ''' shared connection string and loads the list for the picker's date.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        '-------------------------------------------------------------------------------------------
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), _
                               Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), _
                                      Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        '-------------------------------------------------------------------------------------------
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, _
                             "SLIP_AUTOPRINT_PRODUCTIONREQUEST", "0") = "1" Then
            ' Only a stored "1" checks the box. Setting Checked can raise CheckedChanged, which
            ' writes the same value back.
            chkAutoPrint.Checked = True
        Else
            chkAutoPrint.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, _
                             "SLIP_PRINTPREVIEW_PRODUCTIONREQUEST", "0") = "1" Then
            chkPrintPreview.Checked = True
        Else
            chkPrintPreview.Checked = False
        End If
        '----------------------------------------------------------------------

        Me.일생산의뢰리스트TableAdapter.ClearBeforeFill = True
        ' ClearBeforeFill makes each Fill replace the previous day's rows instead of adding to
        ' them. The adapter uses the connection string shared through SqlConnectString.
        Me.일생산의뢰리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ReloadDailyLIst()
        fGridDayList.BringToFront()
        ' The height after loading is kept in DayListHeight as the normal size that
        ' gbDayList_DoubleClick and btnExit_Click restore.
        DayListHeightIsBig = False
        DayListHeight = gbDayList.Height
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 일자별 전표 리스트 리로드
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub ReloadDailyLIst()
        '-------------------------------------------------------------------------------------------------------------------
        Try
            '----------------------------------------------------------------------------
            '------------------------------------------------------------------------ - - -
            Me.일생산의뢰리스트TableAdapter.Fill(Me.LightERPDataSet.일생산의뢰리스트, CType(Format(dtSlipDate.Value, "yyyy-MM-dd").ToString, System.DateTime))
            '------------------------------------------------------------------------ - - -
            '----------------------------------------------------------------------------
            fGridDayList.AutoResize = True
            ' The Fill above formats the picker value as yyyy-MM-dd and converts it back, which
            ' drops the time of day, so a picker set to 14:30 queries midnight of that date. After
            ' the columns are sized, the day's first slip is loaded into the form, or the form is
            ' cleared when the list holds only its header. Numbering in Finally runs even when the
            ' fill fails.
            fGridDayList.AutoSizeCols()
            '-------------------------------------------------------------------------- - - 
            If fGridDayList.Rows.Count > 1 Then
                Call ReloadSlipData(1)
            Else
                Call SlipInit()
            End If
        Catch ex As Exception
            '--------------------------------------------------------------------------
            Debug.Print(ex.Message)
        Finally
            '-------------------------------------------------------------------------------------------------------------------
            Call GridNumbering(fGridDayList)
        End Try

    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표 변경시 화면에 전표 상세 데이타 리로드 처리.
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub ReloadSlipData(ByVal RowNum As Integer)

        '----------------------------------------------------------------
        Call SlipInit()
        Try
            ' SlipInit above removes the previous lines first, because ReloadSlipDetail appends
            ' into the grid's last row. The header is read from the list row itself, and the lines
            ' are queried by that row's "생산의뢰전표번호". A failure is only printed to debug output,
            ' leaving whatever had loaded.
            Call ReloadSlipHeader(RowNum)
            Call ReloadSlipDetail(fGridDayList.Item(RowNum, "생산의뢰전표번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표 상세정보 리로드. 
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            '----------------------------------------------------------------
            ' fGridDayList 에서 불러올 수 있게 했으므로 반입없이 대입코드로 변경
            '----------------------------------------------------------------
            ' Item(RowNum는 fGridDayList 리스트 줄임....
            '----------------------------------------------------------------
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산의뢰전표번호")), "", fGridDayList.Item(RowNum, "생산의뢰전표번호"))
            ' Each field takes the list cell, or an empty string for DBNull. Filling lblSlipCode
            ' above makes the next save an update of this slip.
            txtClientName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체명")), "", fGridDayList.Item(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체코드")), "", fGridDayList.Item(RowNum, "업체코드"))
            ' A slip without a due date hides the picker, and a hidden picker makes the SQL
            ' builders write Null, so resaving keeps the due date empty. The picker value set here
            ' is not saved while the picker is hidden.
            If IsDBNull(fGridDayList.Item(RowNum, "납기")) Then
                dtReleaseDate.Value = Now()
                dtReleaseDate.Visible = False
            Else
                dtReleaseDate.Value = fGridDayList.Item(RowNum, "납기")
                dtReleaseDate.Visible = True
            End If

            '----------------------------------------------------------------
            txtSiteName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "현장명")), "", fGridDayList.Item(RowNum, "현장명"))
            ' The "담당TEL" list column fills txtClientEmp, which the SQL builders write to
            ' [담당자/TEL].
            txtClientEmp.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "담당TEL")), "", fGridDayList.Item(RowNum, "담당TEL"))

            ' The stored author is shown in lblEmpId for display only. Both save batches write Unm
            ' as the author instead.
            lblEmpId.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "작성자")), "", fGridDayList.Item(RowNum, "작성자"))
            '----------------------------------------------------------------
        Catch ex As Exception

        End Try
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' 전표 상세정보 그리드에 리로드. 
    '-------------------------------------------------------------------------------------------------------------------
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        '----------------------------------------------------------------
        Dim strSql As String
        '----------------------------------------------------------------
        strSql = "SELECT                                                  " & vbNewLine
        strSql += "    [생산의뢰-sub].subkey                      " & vbNewLine
        strSql += "  , [생산의뢰-sub].Number as 생산의뢰전표번호  " & vbNewLine
        strSql += "  , [생산의뢰-sub].code   as 품목코드          " & vbNewLine
        strSql += "  , 품목코드.품명                              " & vbNewLine
        strSql += "  , [생산의뢰-sub].수량                        " & vbNewLine
        strSql += "  , [생산의뢰-sub].비고                        " & vbNewLine
        strSql += "FROM                                           " & vbNewLine
        ' LEFT OUTER JOIN keeps lines whose code has no row in 품목코드. Those lines load with an
        ' empty "품명" instead of being dropped.
        strSql += "     [생산의뢰-sub] LEFT OUTER JOIN 품목코드   " & vbNewLine
        strSql += "  ON [생산의뢰-sub].code = 품목코드.품목코드   " & vbNewLine
        strSql += "WHERE                                          " & vbNewLine
        ' The slip number is embedded as a quoted literal through SqlQuote, which doubles any
        ' single quote in it.
        strSql += "     [생산의뢰-sub].Number = '" & SqlQuote(SlipNo) & "'  " & vbNewLine
        '----------------------------------------------------------------
        Try
            ' RunQrySelect's result is read as 0 for no rows and 1 for rows to read; -1 and any
            ' other value show the failure box. The shared OleRdr is closed on every path that
            ' returns a code.
            Select Case RunQrySelect(strSql, OleRdr)
                Case 0
                    '레코드 읽을 자료 없음.
                    OleRdr.Close()
                Case 1
                    '-------------------------------------------------------------------
                    Do While OleRdr.Read
                        '---------------------------------------------------------------------------
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "생산의뢰전표번호") = OleRdr("생산의뢰전표번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "수량") = OleRdr("수량")
                        fGrid.Item(fGrid.Rows.Count - 1, "비고") = OleRdr("비고")
                        '--------------------------------------------------------------------------------
                        fGrid.Rows.Add()
                        '------------------------------------------------------
                    Loop
                    Call GridNumbering(fGrid)
                    OleRdr.Close()
                    '-----------------------------------------------------
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("생산의뢰전표 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("생산의뢰전표 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("생산의뢰전표 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
        '----------------------------------------------------------------
    End Sub

    Private Sub lblVisibleReleaseDate_Click(sender As System.Object, e As System.EventArgs) Handles lblVisibleReleaseDate.Click
        ' The picker's visibility, toggled here and by F8, decides whether a save writes the due
        ' date or Null.
        dtReleaseDate.Visible = Not dtReleaseDate.Visible
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' SQL 문자열 값의 작은따옴표 처리
    '-------------------------------------------------------------------------------------------------------------------
    Private Function SqlQuote(ByVal value As Object) As String
        ' Nothing and DBNull become an empty string. Each single quote is doubled so the value can
        ' sit inside a T-SQL string literal: ab'c becomes ab''c. Dates and quantities are placed
        ' in the batches without this function.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function
    '-------------------------------------------------------------------------------------------------------------------
    ' 작성일자와 작성 일시간 
    '-------------------------------------------------------------------------------------------------------------------
    Private Function MakeSqlNew() As String
        '-------------------------------------------------------------------------------------------------------------------
        Dim strSql As String = ""
        ' Builds one batch that picks the next slip number, inserts the header, inserts one line
        ' per coded grid row, and finally selects the new number. Values go in as literals, with
        ' strings passed through SqlQuote. An exception while building returns an empty string.
        Dim rtnString As String = ""
        Try
            '-------------------------------------------------------------------------------------------------------------------
            strSql += "-- 변수 선언 시작                                  " & vbNewLine
            strSql += "DECLARE @NEW_SLIP_NO     NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @작성일자        DATETIME                  " & vbNewLine
            strSql += "DECLARE @작성일시        NCHAR(15)                 " & vbNewLine
            strSql += "DECLARE @업체code        NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @CURDATETIME     DATETIME                  " & vbNewLine
            strSql += "DECLARE @현장명          NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @담당자          NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @납기            DATETIME                  " & vbNewLine
            strSql += "DECLARE @작성자          NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @품목코드        NVARCHAR(50)              " & vbNewLine
            strSql += "DECLARE @수량            INT                       " & vbNewLine
            strSql += "DECLARE @비고            NVARCHAR(100)             " & vbNewLine
            strSql += "-- 변수 선언 끝                                                    " & vbNewLine
            strSql += "SELECT                                                             " & vbNewLine
            ' The number is the slip date's yyMM followed by a four-digit sequence. The inner
            ' query takes the month's highest number, or '0000' when there is none, and keeps its
            ' last four characters. Adding 1 converts the concatenated text to an integer, because
            ' int outranks nvarchar. Example: a highest number ending in 0041 gives the prefix
            ' plus '0041', and + 1 gives the prefix followed by 0042; an empty month gives the
            ' prefix followed by 0001.
            strSql += "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbNewLine
            strSql += "FROM                                                               " & vbNewLine
            strSql += "(                                                                  " & vbNewLine
            strSql += "	SELECT                                                            " & vbNewLine
            strSql += "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번        " & vbNewLine
            strSql += "	FROM                                                              " & vbNewLine
            strSql += "		(                                                             " & vbNewLine
            strSql += "		SELECT MAX([Number]) 최종전표번호                             " & vbNewLine
            strSql += "		FROM   [생산의뢰]                                             " & vbNewLine
            ' The bounds are the prefix followed by 0000 and by 9999 as text, so only that month's
            ' numbers take part in the text comparison behind MAX.
            strSql += "		WHERE  [Number] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbNewLine
            strSql += "		       AND                                                    " & vbNewLine
            strSql += "		       [Number] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbNewLine
            strSql += "		) AS A                                                        " & vbNewLine
            strSql += ") AS B;                                                            " & vbNewLine
            strSql += "-- 새 전표 번호 만들기 끝...                                       " & vbNewLine
            '-------------------------------------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------------------------
            strSql += "SET @CURDATETIME = GETDATE();                                      " & vbNewLine
            ' Server time is captured once in @CURDATETIME, so every piece of 작성일시 below comes
            ' from the same instant. 작성일자, in contrast, is the slip date chosen in the form.
            strSql += "INSERT INTO [dbo].[생산의뢰]                                                    " & vbNewLine
            strSql += "           (                                                                    " & vbNewLine
            strSql += "            [Number]                                                            " & vbNewLine
            strSql += "           ,[작성일자]                                                          " & vbNewLine
            strSql += "           ,[작성일시]                                                          " & vbNewLine
            strSql += "           ,[업체code]                                                          " & vbNewLine
            strSql += "           ,[현장명]                                                            " & vbNewLine
            strSql += "           ,[담당자/TEL]                                                        " & vbNewLine
            strSql += "           ,[납기]                                                              " & vbNewLine
            strSql += "           ,[작성자]                                                            " & vbNewLine
            strSql += "           )                                                                    " & vbNewLine
            strSql += "     VALUES                                                                     " & vbNewLine
            strSql += "           (                                                                    " & vbNewLine
            strSql += "            @NEW_SLIP_NO                                        -- 전표번호     " & vbNewLine
            strSql += "           ,'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'    -- 작성일       " & vbNewLine
            strSql += "           , CASE                                                                                 " & vbNewLine
            ' Style 120 gives yyyy-mm-dd hh:mi:ss, so characters 12-13 are the hour and the last
            ' six are :mi:ss. Hours of 12 and later get the afternoon prefix with 12 subtracted;
            ' earlier hours get the morning prefix. Both are padded to two digits: 14:05:09
            ' becomes 02:05:09 after the afternoon prefix, 09:30:00 stays 09:30:00 after the
            ' morning prefix, and 12:10:00 becomes 00:10:00.
            strSql += "                 WHEN  SUBSTRING( CONVERT(NVARCHAR, @CURDATETIME,120) ,12 , 2 ) >= 12 THEN        " & vbNewLine
            strSql += "                     '오후 ' + RIGHT( '0' + CONVERT( NVARCHAR, ( CONVERT( INT,  SUBSTRING( CONVERT(NVARCHAR, @CURDATETIME,120) ,12 , 2 ) ) - 12  ) ) , 2)  + RIGHT( CONVERT(NVARCHAR, @CURDATETIME,120) , 6 )  " & vbNewLine
            strSql += "                 ELSE                                                                                                                                                                      " & vbNewLine
            strSql += "                     '오전 ' + RIGHT( '0' + CONVERT( NVARCHAR, ( CONVERT( INT,  SUBSTRING( CONVERT(NVARCHAR, @CURDATETIME,120) ,12 , 2 ) ) ) ) , 2)  + RIGHT( CONVERT(NVARCHAR, @CURDATETIME,120) , 6 )        " & vbNewLine
            strSql += "             END                                                -- 작성일시                       " & vbNewLine
            strSql += "           ,'" & SqlQuote(lblClientCode.Text.Trim) & "'                   -- 업체코드     " & vbNewLine
            strSql += "           ,'" & SqlQuote(txtSiteName.Text.Trim) & "'                     -- 현장명       " & vbNewLine
            strSql += "           ,'" & SqlQuote(txtClientEmp.Text.Trim) & "'                    -- 담당자/TEL   " & vbNewLine
            ' A hidden picker writes Null for the due date; a visible one writes its date as
            ' yyyy-MM-dd.
            If dtReleaseDate.Visible = True Then
                strSql += ",'" & Format(dtReleaseDate.Value, "yyyy-MM-dd") & "'    -- 납기일                        " & vbNewLine
            Else
                strSql += ", Null                                                  -- 납기일                        " & vbNewLine
            End If
            ' The author written is the current Unm, quoted.
            strSql += "           ,'" & SqlQuote(Unm) & "'                                                       " & vbNewLine
            strSql += "           );                                                                   " & vbNewLine
            '---------------------------------------------------------------------------
            Dim i As Integer

            strSql += "    /* --=============================================== */                     " & vbNewLine
            ' One INSERT is added per row with an item code, each using @NEW_SLIP_NO so the lines
            ' join the header just inserted. Rows without a code, such as the trailing empty row,
            ' are skipped. The @ variables are reassigned for each row.
            For i = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(i, "품목코드")) Then
                    Continue For
                Else
                    '---------------------------------------------------------------------------
                    strSql += "SET  @품목코드   =  '" & SqlQuote(fGrid.Item(i, "품목코드")) & "';       " & vbNewLine
                    ' The quantity is written unquoted, as the INT variable's value. InputDataOK
                    ' has already rejected coded rows that have no quantity.
                    strSql += "SET  @수량       =   " & fGrid.Item(i, "수량") & ";            " & vbNewLine
                    strSql += "SET  @비고       =  '" & SqlQuote(fGrid.Item(i, "비고")) & "';           " & vbNewLine

                    strSql += "INSERT INTO [생산의뢰-sub]                                     " & vbNewLine
                    strSql += "    (                                                          " & vbNewLine
                    strSql += "     [Number]                                                  " & vbNewLine
                    strSql += "    ,CODE                                                      " & vbNewLine
                    strSql += "    ,수량                                                      " & vbNewLine
                    strSql += "    ,비고                                                      " & vbNewLine
                    strSql += "    )                                                          " & vbNewLine
                    strSql += "    VALUES                                                     " & vbNewLine
                    strSql += "    (                                                          " & vbNewLine
                    strSql += "        @NEW_SLIP_NO                                           " & vbNewLine
                    strSql += "     ,  @품목코드                                              " & vbNewLine
                    strSql += "     ,  @수량                                                  " & vbNewLine
                    strSql += "     ,  @비고                                                  " & vbNewLine
                    strSql += "    );                                                         " & vbNewLine
                    '-------------------------------------------------------------------------
                    '-------------------------------------------------------------------------
                End If
            Next i
            '-------------------------------------------------------------------------
            strSql += "/* ------------------------------------------------------------------------  */" & vbNewLine
            strSql += "SELECT @NEW_SLIP_NO;                                           " & vbNewLine
            rtnString = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtnString = ""
        End Try
        Debug.Print(strSql)
        Return rtnString
    End Function
    '-------------------------------------------------------------------------------------------------------------------
    ' 업데이트 쿼리문 만드는 부분.
    '전표 수정이므로 전표번호는 재사용, 수정일시만 대입..
    '-------------------------------------------------------------------------------------------------------------------
    Private Function MakeSqlUpdate() As String
        ' Builds one batch that rewrites the header of the slip in lblSlipCode while keeping its
        ' number. It then deletes all of that slip's lines, inserts the grid's coded rows again,
        ' and ends by selecting the number.
        Dim strSql As String = ""
        Dim rtnString As String = ""
        Try
            strSql = ""
            strSql += "-- 변수 선언 시작                                                                         " & vbNewLine
            strSql += "DECLARE @UPDATE_SLIP_NO  NVARCHAR(50)                                                     " & vbNewLine
            strSql += "DECLARE @업체CODE        NVARCHAR(50)                                                     " & vbNewLine
            strSql += "DECLARE @작성일자        DATETIME                                                         " & vbNewLine
            strSql += "DECLARE @작성일시        nchar(15)                                                        " & vbNewLine
            strSql += "DECLARE @현장명          NVARCHAR(50)                                                     " & vbNewLine
            strSql += "DECLARE @담당자TEL       NVARCHAR(50)                                                     " & vbNewLine
            strSql += "DECLARE @납기            DATETIME                                                         " & vbNewLine
            strSql += "DECLARE @작성자          NVARCHAR(50)                                                     " & vbNewLine
            strSql += "-- 변수 선언 끝                                                                           " & vbNewLine
            '-------------------------------------------------------------------------------------------------------------------
            strSql += "SET @UPDATE_SLIP_NO = '" & SqlQuote(lblSlipCode.Text.Trim) & "'                                     " & vbNewLine
            strSql += "SET @업체CODE       = '" & SqlQuote(lblClientCode.Text.Trim) & "'                                   " & vbNewLine
            ' 작성일자 and 작성일시 come from dtSlipDate's short date and short time strings, which follow
            ' the machine's culture. Unlike a new slip, the time written here is the picker's time
            ' of day, not server time.
            strSql += "SET @작성일자       = '" & dtSlipDate.Value.ToShortDateString & "'                        " & vbNewLine
            strSql += "SET @작성일시       = '" & dtSlipDate.Value.ToShortTimeString & "'                        " & vbNewLine
            strSql += "SET @현장명         = '" & SqlQuote(txtSiteName.Text.Trim) & "'                                     " & vbNewLine
            strSql += "SET @담당자TEL      = '" & SqlQuote(txtClientEmp.Text.Trim) & "'                                    " & vbNewLine
            ' As in MakeSqlNew, a hidden picker stores Null for the due date.
            If dtReleaseDate.Visible = True Then
                strSql += "SET @납기           = '" & dtReleaseDate.Value.ToShortDateString & "'                     " & vbNewLine
            Else
                strSql += "SET @납기           = Null                                                               " & vbNewLine
            End If
            ' Saving an edited slip also replaces its author with the current Unm.
            strSql += "SET @작성자         = '" & SqlQuote(Unm.Trim) & "'                                                  " & vbNewLine
            '-------------------------------------------------------------------------------------------------------------------
            strSql += "-- 전표 번호 만들기 끝...                                                                 " & vbNewLine
            '----------------------------------------------------------------------
            strSql += "UPDATE  [생산의뢰]                                                                        " & vbNewLine
            strSql += "   set                                                                                    " & vbNewLine
            strSql += "      업체CODE       = @업체CODE                                                          " & vbNewLine
            strSql += "     ,작성일자       = @작성일자                                                          " & vbNewLine
            strSql += "     ,작성일시       = @작성일시                                                          " & vbNewLine
            strSql += "     ,현장명         = @현장명                                                            " & vbNewLine
            strSql += "     ,[담당자/TEL]   = @담당자TEL                                                         " & vbNewLine
            strSql += "     ,납기           = @납기                                                              " & vbNewLine
            strSql += "     ,작성자         = @작성자                                                            " & vbNewLine
            strSql += "WHERE                                                                                     " & vbNewLine
            strSql += "    [Number]         = @UPDATE_SLIP_NO                                                    " & vbNewLine
            '-------------------------------------------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------------------------------------------
            ' 아래 작업은 전표에 표시된 항목 리스트 업데이트 하는 것이 실무적이지만.. 
            ' 리스트 업데이트 하는 작업을 생략하고 리스트 삭제후 재입력 방식으로 처리.
            ' 1. 생산의뢰-sub에서 전표 번호에 매칭된 상세 리스트 전체 삭제  
            ' 2. 리스트 insert 처리 (신규 등록과 동일하게 처리..) 
            '-------------------------------------------------------------------------------------------------------------------

            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "DECLARE @SlipNo          nvarchar(50)                                                     " & vbNewLine
            strSql += "DECLARE @SlipSubNo       int                                                              " & vbNewLine
            strSql += "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbNewLine
            strSql += "DECLARE @GDS_COUNT       INT                                                              " & vbNewLine
            strSql += "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbNewLine
            strSql += "-- 변수 선언 끝                                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 커서 선언 및 사용테이블 정의                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            ' The cursor walks every line of the slip and deletes each one by its Number and
            ' subkey, leaving the slip with no lines before the inserts below. For a slip with no
            ' lines, the first FETCH sets a nonzero @@FETCH_STATUS and the loop body never runs.
            strSql += "DECLARE Cur CURSOR FOR                                                                    " & vbNewLine
            strSql += "SELECT PD.[Number] , PD.subkey FROM [생산의뢰-sub] as pd                                  " & vbNewLine
            strSql += "WHERE  PD.[Number] = @UPDATE_SLIP_NO;                                                     " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "OPEN Cur;                                       -- 커서 오픈                              " & vbNewLine
            strSql += "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "WHILE @@FETCH_STATUS = 0                                                                  " & vbNewLine
            strSql += "BEGIN                                                                                     " & vbNewLine
            strSql += "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbNewLine
            strSql += "    DELETE FROM [생산의뢰-sub] WHERE [Number] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbNewLine
            strSql += "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbNewLine
            strSql += "END                                                                                       " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "CLOSE Cur;                                                                                " & vbNewLine
            strSql += "DEALLOCATE Cur;                                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 커서 닫고 메모리 해제                                                                  " & vbNewLine
            strSql += "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbNewLine
            '----------------------------------------------------------------------

            Dim i As Integer
            ' Coded rows are inserted as in MakeSqlNew, but under @UPDATE_SLIP_NO. Lines the user
            ' removed from the grid stay deleted, because only what the grid holds is inserted
            ' again.
            For i = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(i, "품목코드")) Then
                    Continue For
                Else
                    strSql += "SET @GDS_CODE         =  '" & SqlQuote(fGrid.Item(i, "품목코드")) & "';  " & vbNewLine
                    ' A missing quantity is written as 0 here, although InputDataOK normally stops
                    ' such a row first.
                    strSql += "SET @GDS_COUNT        =  " & IIf(IsNothing(fGrid.Item(i, "수량")) = True, 0, fGrid.Item(i, "수량")) & ";  " & vbNewLine
                    strSql += "SET @SUB_REMARKS      =  '" & SqlQuote(fGrid.Item(i, "비고")) & "';  " & vbNewLine
                    strSql += "INSERT INTO [생산의뢰-sub]                                     " & vbNewLine
                    strSql += "    (                                                          " & vbNewLine
                    strSql += "     [Number]                                                 " & vbNewLine
                    strSql += "    ,[code]                                                    " & vbNewLine
                    strSql += "    ,[수량]                                                    " & vbNewLine
                    strSql += "    ,[비고]                                                    " & vbNewLine
                    strSql += "    )                                                          " & vbNewLine
                    strSql += "    VALUES                                                     " & vbNewLine
                    strSql += "    (                                                          " & vbNewLine
                    strSql += "        @UPDATE_SLIP_NO                                        " & vbNewLine
                    strSql += "     ,  @GDS_CODE                                              " & vbNewLine
                    strSql += "     ,  @GDS_COUNT                                             " & vbNewLine
                    strSql += "     ,  @SUB_REMARKS                                           " & vbNewLine
                    strSql += "    );                                                         " & vbNewLine
                    '-------------------------------------------------------------------------
                    '-------------------------------------------------------------------------
                End If
            Next i
            strSql += "SELECT @UPDATE_SLIP_NO;                                           " & vbNewLine
            rtnString = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtnString = ""
        End Try
        Debug.Print(strSql)
        Return rtnString
    End Function
    '-------------------------------------------------------------------------------------------------------------------
    ' 생산의뢰 상세 리스트 삭제 처리후 생산의뢰전표 삭제 쿼리 만들기
    '-------------------------------------------------------------------------------------------------------------------
    Private Function MakeSqlDelete() As String
        ' Builds a batch that deletes every line of the slip in lblSlipCode through a cursor, then
        ' deletes the header row, prints a message and selects the number. Lines are deleted first
        ' so none is left referring to a removed header.
        Dim strSql As String = ""
        Dim rtnString As String = ""
        Try
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 출금디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "DECLARE @SlipNo     nvarchar(50)                                                          " & vbNewLine
            strSql += "DECLARE @SlipSubNo  int                                                                   " & vbNewLine
            strSql += "-- 변수 선언 끝                                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 커서 선언 및 사용테이블 정의                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            ' The slip number is set once in @SlipNo and used by both the cursor query and the
            ' header delete.
            strSql += "SET @SlipNo = '" & SqlQuote(lblSlipCode.Text.Trim) & "';                                            " & vbNewLine
            strSql += "DECLARE Cur CURSOR FOR                                                                    " & vbNewLine
            strSql += "SELECT SD.subkey FROM [생산의뢰-sub] as sd                                                " & vbNewLine
            strSql += "WHERE  SD.[Number] = @SlipNo;                                                             " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "OPEN Cur;                                       -- 커서 오픈                              " & vbNewLine
            strSql += "FETCH NEXT FROM Cur INTO @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "WHILE @@FETCH_STATUS = 0                                                                  " & vbNewLine
            strSql += "BEGIN                                                                                     " & vbNewLine
            strSql += "    -- 삭제성공이면 트리거 동작안함. 생산의뢰서 이므로...          .                      " & vbNewLine
            strSql += "    DELETE FROM [생산의뢰-sub]  WHERE [Number] = @SlipNo AND [SUBKEY] = @SlipSubNo        " & vbNewLine
            strSql += "	FETCH NEXT FROM Cur	INTO @SlipSubNo;   -- 다음 레코드 한개 읽어 오기                     " & vbNewLine
            strSql += "END                                                                                       " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "CLOSE Cur;                                                                                " & vbNewLine
            strSql += "DEALLOCATE Cur;                                                                           " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 커서 닫고 메모리 해제                                                                  " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbNewLine
            strSql += "-- 출금마스터 테이블에서 삭제 처리 쿼리                                                   " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "DELETE FROM [생산의뢰]  WHERE [Number] = @SlipNo                                               " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "PRINT @SlipNo + ' 출금 전표 삭제됨..'                                                     " & vbNewLine
            strSql += "-----------------------------------------------------------------------                   " & vbNewLine
            strSql += "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbNewLine
            strSql += "SELECT @SlipNo;                                           " & vbNewLine
            rtnString = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            rtnString = ""
        End Try
        Debug.Print(strSql)
        Return rtnString
    End Function

    Private Sub fGrid_Enter(sender As Object, e As System.EventArgs) Handles fGrid.Enter
        ' Entering the grid always lands on a data row, at or to the right of "품명", so columns to
        ' its left are not reached by keyboard entry.
        If fGrid.Row < 1 Then fGrid.Row = 1
        If fGrid.Col < fGrid.Cols("품명").Index Then fGrid.Col = fGrid.Cols("품명").Index
    End Sub

    ''' <summary>
    ''' Stores the due date's short date string in StartEditValue on entry;
    ''' dtReleaseDate_ValueChanged compares against it.
    ''' </summary>
    Private Sub dtReleaseDate_Enter(sender As Object, e As System.EventArgs) Handles dtReleaseDate.Enter
        '--------------------------------------------------------------------------
        StartEditValue = CType(sender, System.Windows.Forms.DateTimePicker).Value.ToShortDateString
    End Sub

    Private Sub dtReleaseDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtReleaseDate.ValueChanged
        '--------------------------------------------------------------------------
        If StartEditValue = CType(sender, System.Windows.Forms.DateTimePicker).Value.ToShortDateString Then
            Exit Sub
            '----------------------------------------------------------------------
        End If
        '--------------------------------------------------------------------------

    End Sub

    Private Sub txtClientName_GotFocus(sender As Object, e As System.EventArgs) Handles txtClientName.GotFocus, txtSiteName.GotFocus, txtClientEmp.GotFocus
        ' The three text boxes share these focus color helpers.
        Call txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As System.EventArgs) Handles txtClientName.LostFocus, txtSiteName.LostFocus, txtClientEmp.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub
    ''' <summary>
    ''' True while gbDayList is enlarged by gbDayList_DoubleClick; btnExit_Click restores the height
    ''' before it closes the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' Normal height of gbDayList, recorded at the end of fmSlipBuyOrder_Load.
    ''' </summary>
    Dim DayListHeight As Integer

    Private Sub gbDayList_DoubleClick(sender As System.Object, e As System.EventArgs) Handles gbDayList.DoubleClick
        '----------------------------------------------------------------------------
        If Me.DayListHeightIsBig = False Then
            ' Toggles between 70 percent of the form's height and the recorded normal height. A
            ' form 800 pixels high gives a 560-pixel list, with CInt rounding the product.
            Me.gbDayList.Height = CInt(Me.Height * 0.7)
            DayListHeightIsBig = True
        Else
            Me.gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
        '-------------------------------------------------------------------------------------

    End Sub

    Private Sub fGrid_EnterCell(sender As Object, e As System.EventArgs) Handles fGrid.EnterCell
        ' Each cell entry switches the grid to Hangul input mode if it is not already in it, so
        ' typed item names start in that mode.
        If fGrid.ImeMode <> ImeMode.Hangul Then
            fGrid.ImeMode = ImeMode.Hangul
        End If
    End Sub
End Class
