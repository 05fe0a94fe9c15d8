''' <summary>
''' Edits return slips. Each slip has a header (client, date, memo) and detail rows in fGrid, and
''' fGridDayList lists the saved slips for the chosen date. Changing the date refills the day list,
''' which loads its first slip through ReloadSlipData. SlipInit clears the form before every load
''' and after saves, deletes and moves. Grid edits recalculate each row's 소계 and the slip totals,
''' and the client and item lookups run during validation, returning their results through the
''' shared ReciveValue fields. Saving runs InputDataOK, then SaveSlip or DeleteSlip sends one SQL
''' batch built by MakeSqlNew, MakeSqlUpdate or MakeSqlDelete through RunQryInsert.
''' </summary>
Public Class fmSlipReturnMech
    Dim tmpGdsKey As String = ""
    ''' <summary>
    ''' Holds the value a control or cell had when editing began. The grid's StartEdit writes it,
    ''' and so does GotFocus of the client name and memo boxes. txtClientName_Validating reads it to
    ''' skip the lookup when the name is unchanged, and the item lookup reads it to restore the old
    ''' text on cancel. One field serves all of these, so the most recent focus or edit overwrites
    ''' it.
    ''' </summary>
    Dim StartEditValue As String = ""
    ''' <summary>
    ''' True while gbDayList_DoubleClick has enlarged the day-list group box; btnExit_Click then
    ''' shrinks the box instead of closing the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' Height of gbDayList captured in fmSlipMech_Load, used to restore the normal size after it
    ''' was enlarged.
    ''' </summary>
    Dim DayListHeight As Integer

    ''' <summary>
    ''' Doubles every single quote so a value can sit between single quotes in the SQL text built
    ''' below; for example a'b becomes a''b. Convert.ToString turns Nothing into an empty string, so
    ''' an empty grid cell is written as ''.
    ''' </summary>
    Private Function QuoteSql(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when the slip may be saved. Every failing check shows a message and leaves
    ''' with the default False. Row 0 of fGrid is the header, so data rows run from 1 to Rows.Count
    ''' - 1. A row lacking item code or return type passes only if its 소계 is 0, which lets the
    ''' trailing blank row through. A complete row needs a nonzero 수량, and complete rows with 소계 0
    ''' trigger a single confirmation after the loop.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim r As Integer
        Dim isValid As Boolean = True
        Dim isZero As Boolean = False
        InputDataOK = False
        ' Trimming writes back into the controls, so the client code and memo later embedded in
        ' the SQL are the trimmed values checked here.
        Me.lblClientCode.Text = Trim(Me.lblClientCode.Text)
        Me.txtSlipMemo1.Text = Trim(Me.txtSlipMemo1.Text)
        If Me.lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            ' Focus returns to the client name box so that leaving it again runs
            ' txtClientName_Validating and its lookup dialog.
            txtClientName.Focus()
            Exit Function
        End If

        ' Rows.Count = 2 means exactly one data row under the header. Any exception from these two
        ' checks is swallowed, and validation continues with the row loop.
        Try
            If (Me.fGrid.Rows.Count = 2) And IsNothing(Me.fGrid(1, "품목코드")) Then
                isValid = False
                MessageBox.Show("폼목 또는 반품종류가 선택되지 않았습니다. 최소 한개 이상의 품목과 반품종류를 선택하세요." & vbNewLine & vbNewLine & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            If (Me.fGrid.Rows.Count = 2) And IsNothing(Me.fGrid(1, "반품종류")) Then
                isValid = False
                MessageBox.Show("폼목 또는 반품종류가 선택되지 않았습니다. 최소 한개 이상의 품목과 반품종류를 선택하세요." & vbNewLine & vbNewLine & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception
        End Try

        For r = 1 To Me.fGrid.Rows.Count - 1
            ' For example, a blank row with 소계 0 is skipped. A row with an item but 수량 0 is
            ' refused. A row with 수량 3 and 단가 0 has 소계 0 and only sets isZero for the later
            ' question.
            If IsNothing(Me.fGrid(r, "품목코드")) _
                Or IsNothing(Me.fGrid(r, "반품종류")) Then
                '수량만 기입되고 금액이 기입 않된 행은 "소계"가 "0" 이다.
                If Me.fGrid(r, "소계") <> 0 Then
                    isValid = False
                    MessageBox.Show("거래내역이 없습니다. 품목과 반품종류를 선택하세요." & vbNewLine & vbNewLine & _
                                "품목과 반품종류를 선택하지 않고 금액만 처리 할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                ' 수량 is checked before 소계, so a complete row with no quantity is refused outright
                ' rather than reaching the zero-amount question.
                If Me.fGrid(r, "수량") = 0 Then
                    isValid = False
                    MessageBox.Show("수량이 지정되지 않았습니다." & vbNewLine & vbNewLine & _
                                    "품목 수량 지정없이 전표를 발행 하실 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                Else
                    If Me.fGrid(r, "소계") = 0 Then
                        isZero = True
                    End If
                End If
            End If

        Next

        ' The question defaults to Cancel (Button2), so pressing Enter aborts the save; OK lets
        ' goods move with no amount.
        If isZero Then
            If MessageBox.Show("수량만 지정되어 있고 금액이 지정되지 않았습니다." & vbNewLine & vbNewLine & _
                                "비용발생 없이 품목의 입/출고가 발생합니다." & vbNewLine & vbNewLine & "계속 하시겠습니까?", _
                                "내역 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                isValid = False
                Exit Function
            End If
        End If
        InputDataOK = True
    End Function

    ''' <summary>
    ''' Runs the delete batch from MakeSqlDelete and returns True only when RunQryInsert returns 0.
    ''' A result of -1 returns False without a message here. Any other result, or an exception,
    ''' shows a message, and btnDelete_Click then reports the failure.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        Dim DeleteSlipOK As Boolean = False
        Dim sql As String = ""
        sql = MakeSqlDelete()

        Debug.Print(sql)
        Try
            ' The batch text is sent as built; an empty string from a failed MakeSqlDelete is
            ' passed through unchanged.
            Dim ret As Integer = RunQryInsert(sql)
            Select Case ret
                Case 0
                    DeleteSlipOK = True
                Case -1
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return DeleteSlipOK
    End Function

    ''' <summary>
    ''' Builds the insert or update batch according to st, asks for confirmation on updates, and
    ''' then runs it. Only a RunQryInsert result of 0 returns True. The SQL is built before the
    ''' prompt, so cancelling simply discards it and returns the default False.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        Dim SaveSlipOK As Boolean = False
        Dim Result As Integer = 1
        Dim sql As String = ""

        Select Case st
            Case EnumSaveType.TypeNewSave
                sql = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                sql = MakeSqlUpdate()
        End Select

        Debug.Print(sql)

        If st = EnumSaveType.TypeUpdateSave Then
            ' Cancel is the default button, so Enter on this prompt does not overwrite the stored
            ' slip.
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" & vbNewLine & vbNewLine & "수정사항은 복구되지 않습니다.", _
                            "업데이트 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Function
            End If
        End If

        Try
            ' Result codes are handled as in DeleteSlip: 0 succeeds, -1 fails quietly, and
            ' anything else shows an error.
            Dim ret As Integer = RunQryInsert(sql)
            Select Case ret
                Case 0
                    SaveSlipOK = True
                    Debug.Print(ReciveValue1)
                Case -1
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return SaveSlipOK

    End Function

    ''' <summary>
    ''' After every committed cell change, recomputes that row's 소계 and then the three slip totals.
    ''' Errors from the row calculation are swallowed so the totals still update.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        '포스트 이벤트..
        '수정할 셀 다음 셀로 포커스 이동됨...StartEdit 에서 에디트값 읽으면 다음셀의 값을 갖는다.
        Try
            CalcGridRow(e.Row)
        Catch ex As Exception
        End Try

        ' The grand total is the 소계 sum times 1.1, and tax is the difference. A sum of 10000 gives
        ' a grand total of 11000 and tax of 1000.
        Me.c1lblSlipTotal.Value = CalcColSum(Me.fGrid, Me.fGrid.Cols("소계").Index)
        Me.c1lblSlipGrandTotal.Value = Me.c1lblSlipTotal.Value * 1.1
        Me.c1lblSlipTax.Value = Me.c1lblSlipGrandTotal.Value - Me.c1lblSlipTotal.Value


    End Sub

    ''' <summary>
    ''' Stores the cell value at the start of an edit in StartEditValue, so fGrid_ValidateEdit can
    ''' put it back when the item lookup is cancelled.
    ''' </summary>
    Private Sub fGrid_StartEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        '포스트 이벤트..
        '포커스 이동 발생시 이 이벤트에서 그리드값을 읽으면 다음셀의 값을 가지고 있다.(열이동 이벤트는 후처리임)
        StartEditValue = Me.fGrid.GetData(e.Row, e.Col)
        ' An empty cell leaves StartEditValue as Nothing, so ToString throws; the exception is
        ' only printed.
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shared by the client name box and the date picker. Enter is swallowed and moves focus to the
    ''' next control in tab order instead of being typed.
    ''' </summary>
    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress, dtSlipDate.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SelectNextControl(ActiveControl, True, True, True, True)

            If CType(sender, Control).Name = "txtClientName" Then
                ' Leaving the client name with Enter sets the grid's current column to 반품종류, so
                ' detail entry starts in that column.
                Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys for the detail grid outside a cell editor: Space opens the 반품종류 editor, Enter advances
    ''' across and then down, and Delete removes the selected rows. F12 fills a remembered price,
    ''' Ctrl+C copies the row's item code, and Ctrl+V pastes into 품명. Any other key re-enables
    ''' editing.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim Response As Integer = 0
        Select Case e.KeyCode
            Case Keys.Space
                ' Space opens the editor only on a data row in the 반품종류 column; elsewhere it
                ' passes through to the grid.
                If Me.fGrid.Row >= 1 And Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index Then
                    e.SuppressKeyPress = True
                    Me.fGrid.StartEditing()
                End If
            Case Keys.Enter
                e.SuppressKeyPress = True
                Try
                    With Me.fGrid
                        ' Moving past the last column throws IndexOutOfRangeException, and the
                        ' handler below uses that to wrap to the next row.
                        .Col = .Col + 1
                    End With
                Catch ex As System.IndexOutOfRangeException
                    ' A row without an item code keeps the cursor, sending it back to 반품종류, so an
                    ' incomplete row is not left behind.
                    If IsNothing((Me.fGrid(Me.fGrid.Row, "품목코드"))) Then
                        Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
                    Else
                        Try
                            With Me.fGrid
                                ' Moving below the last row throws again, which is how this code
                                ' detects that a new row is needed.
                                .Row = .Row + 1
                            End With
                        Catch ex2 As System.IndexOutOfRangeException
                            ' The appended row gets 반품종류 preset to 2, the same value SlipInit and
                            ' ReloadSlipDetail put in the blank row.
                            Me.fGrid.Rows.Add()
                            Me.fGrid(Me.fGrid.Rows.Count - 1, Me.fGrid.Cols("반품종류").Index) = 2
                            With Me.fGrid
                                .Row = .Row + 1
                            End With
                        End Try
                        Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
                    End If
                Catch ex As Exception
                End Try
            Case Keys.Delete
                ' Cancel is the default, so an accidental Delete followed by Enter removes
                ' nothing.
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", _
                                    MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    If Me.fGrid.Selection.r1 = Me.fGrid.Selection.r2 Then
                        ' A single-row selection removes the current row; otherwise the whole
                        ' selected block goes.
                        Me.fGrid.Rows.Remove(Me.fGrid.Row)
                    Else
                        ' Selection r1..r2 is inclusive, so the count is r2 - r1 + 1. Selecting
                        ' rows 2 to 4 removes 3 rows starting at row 2.
                        Me.fGrid.Rows.RemoveRange(Me.fGrid.Selection.r1, Me.fGrid.Selection.r2 - (Me.fGrid.Selection.r1 - 1))
                    End If

                    ' If only the header remains, one blank data row is restored so the grid
                    ' always has a row to type into.
                    If Me.fGrid.Rows.Count < 2 Then
                        Me.fGrid.Rows.Count = 2
                        InitSlipGridRow(Me.fGrid, Me.fGrid.Rows.Count - 1)
                    End If

                    ' Rows are renumbered and totals recomputed because the removed rows may have
                    ' carried amounts.
                    GridNumbering(Me.fGrid)
                    e.Handled = True
                    Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
                    Me.c1lblSlipTotal.Value = CalcColSum(Me.fGrid, Me.fGrid.Cols("소계").Index)
                    Me.c1lblSlipGrandTotal.Value = Me.c1lblSlipTotal.Value * 1.1
                    Me.c1lblSlipTax.Value = Me.c1lblSlipGrandTotal.Value - Me.c1lblSlipTotal.Value
                End If
            Case Keys.F12
                e.Handled = True


                ' F12 needs a client, a data row and an item code, because RemindPrice is asked
                ' for that client and item.
                If Me.lblClientCode.Text.Trim = "" Then
                    Exit Sub
                End If

                If Me.fGrid.Row < 1 Then
                    Exit Sub
                End If

                If IsNothing(Me.fGrid(Me.fGrid.Row, "품목코드")) Then
                    Exit Sub
                End If

                ' RemindPrice returns the chosen price in ReciveValue1. An empty value means
                ' nothing was chosen, and the row is left as it was.
                RemindPrice(enumSlipTypeCode.SLIP_TYPE_MECH, lblClientCode.Text, Me.txtClientName.Text.Trim, Me.fGrid(Me.fGrid.Row, "품목코드"), Me.fGrid(Me.fGrid.Row, "품명"))
                If ReciveValue1.Trim = "" Then
                    Exit Sub
                End If
                ' The price is converted with CInt before it goes into 단가, and the cursor then
                ' moves on to 비고.
                Me.fGrid(Me.fGrid.Row, "단가") = CInt(ReciveValue1)
                Me.fGrid.Col = Me.fGrid.Cols("비고").Index


            ' e.Control converts to -1 (all bits set) when held and to 0 otherwise. This case
            ' value therefore equals Keys.C only while Control is down, and a plain C falls
            ' through to Case Else.
            Case Keys.C And e.Control
                If Me.fGrid.Row < 1 Then
                    Exit Sub
                End If
                ' Copies the current row's item code, not its name, to the clipboard through
                ' ClipboardSet.
                ClipboardSet(Me.fGrid(Me.fGrid.Row, "품목코드"))
            Case Keys.V And e.Control
                If Me.fGrid.Row < 1 Then
                    Exit Sub
                End If
                ' Pastes by opening the 품명 editor with the clipboard text. The pasted value then
                ' goes through fGrid_ValidateEdit and the item lookup exactly like typed text.
                Me.fGrid.Col = Me.fGrid.Cols("품명").Index
                Me.fGrid.StartEditing()
                Me.fGrid.Editor.Text = ClipboardGet()
                ' The {END} keystroke moves the caret to the end of the pasted text so typing
                ' continues after it.
                SendKeys.Send("{END}")
            Case Else
                Me.fGrid.AllowEditing = True
        End Select

    End Sub

    ''' <summary>
    ''' Handles Enter while a cell editor is open, but only on the last column. On the last row it
    ''' appends a row with 반품종류 preset to 2, renumbers, and scrolls the new row to the top. On
    ''' earlier rows it moves one row down. Either way the cursor lands on 반품종류, and Enter in any
    ''' other column is left to the grid.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Keys.Enter

                If Me.fGrid.Row = (Me.fGrid.Rows.Count - 1) And _
                    Me.fGrid.Col = Me.fGrid.Cols.Count - 1 Then
                    Me.fGrid.Rows.Add()
                    Me.fGrid.Row = Me.fGrid.Rows.Count - 1
                    GridNumbering(Me.fGrid)
                    ' TopRow is set so the row being entered is scrolled into view at the top of
                    ' the grid.
                    Me.fGrid.TopRow = (Me.fGrid.Row)
                    Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
                    Me.fGrid(Me.fGrid.Rows.Count - 1, Me.fGrid.Cols("반품종류").Index) = 2

                ElseIf Me.fGrid.Row < (Me.fGrid.Rows.Count - 1) And _
                       Me.fGrid.Col = Me.fGrid.Cols.Count - 1 Then
                    Me.fGrid.Row = Me.fGrid.Row + 1
                    Me.fGrid.TopRow = (Me.fGrid.Row)
                    Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index

                Else

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Checks an edit before it is committed, and only the 품명 column triggers a lookup. Editing 품명
    ''' with no client selected is refused, and focus jumps to the client name. Changed 품명 text goes
    ''' to mFindGdsValidateEdit, whose result arrives in the ReciveValue fields. An empty
    ''' ReciveValue1 cancels the edit; otherwise the row is reset and filled with the found item.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        If e.Col = Me.fGrid.Cols("품명").Index And Me.lblClientCode.Text.Trim = "" Then
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Cancelling and blanking the editor discards the typed name so no item text is stored
            ' without a client.
            e.Cancel = True
            Me.fGrid.Editor.Text = ""
            Me.txtClientName.Focus()
        Else
            If e.Col = Me.fGrid.Cols("품명").Index Then
                ' Unchanged text leaves at once, without a lookup and without recalculating
                ' totals.
                If Me.fGrid.Editor.Text.Equals(Me.fGrid(e.Row, e.Col)) Then
                    Exit Sub
                End If

                ' ReciveValue fields are cleared first so a result left over from an earlier
                ' lookup is not taken as a new selection.
                InitReciveValue()
                mFindGdsValidateEdit(sender, e, Me.fGrid, StartEditValue, Me.lblClientCode.Text)
                ' An empty ReciveValue1 means no item was chosen; the editor gets back the text
                ' from StartEdit, and the edit is cancelled.
                If ReciveValue1 = "" Then
                    Me.fGrid.Editor.Text = StartEditValue
                    e.Cancel = True
                Else
                    Dim GdsType As String = ""
                    ' InitSlipGridRow resets the whole row, so an already chosen 반품종류 is saved
                    ' first and written back afterwards.
                    If Not IsNothing(Me.fGrid(Me.fGrid.Row, "반품종류")) Then
                        GdsType = Me.fGrid(Me.fGrid.Row, "반품종류")
                        InitSlipGridRow(Me.fGrid, e.Row)
                        Me.fGrid(Me.fGrid.Row, "반품종류") = GdsType
                    Else
                        InitSlipGridRow(Me.fGrid, e.Row)
                    End If
                    Me.fGrid(Me.fGrid.Row, "품목코드") = ReciveValue1
                    ' The editor text is replaced rather than the cell, so the value committed to
                    ' 품명 is the found name (ReciveValue2, trimmed).
                    Me.fGrid.Editor.Text = Trim(ReciveValue2)
                    ' 단가 comes from CalcDcRateToMoney, given ReciveValue7 and the client's
                    ' discount rate from lblDcRate, with 0 used when the label is empty.
                    Me.fGrid(Me.fGrid.Row, "단가") = CalcDcRateToMoney(ReciveValue7, IIf(Me.lblDcRate.Text = "", 0, Me.lblDcRate.Text))
                End If
            End If

            ' This recalculation also runs for columns other than 품명, so editing 수량 or 단가 updates
            ' 소계 and the totals.
            CalcGridRow(e.Row)
            Me.c1lblSlipTotal.Value = CalcColSum(Me.fGrid, Me.fGrid.Cols("소계").Index)
            Me.c1lblSlipGrandTotal.Value = Me.c1lblSlipTotal.Value * 1.1
            Me.c1lblSlipTax.Value = Me.c1lblSlipGrandTotal.Value - Me.c1lblSlipTotal.Value
        End If
    End Sub

    ''' <summary>
    ''' Sets 소계 = 수량 × 단가 for row r in Decimal; 3 × 1500 gives 4500. Empty cells count as 0 through
    ''' CDec(Nothing). A non-numeric value throws, the exception is only printed, and 소계 keeps its
    ''' old value.
    ''' </summary>
    Private Sub CalcGridRow(ByVal r As Integer)
        Try
            Me.fGrid(r, "소계") = CDec(Me.fGrid(r, "수량")) * CDec(Me.fGrid(r, "단가"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs when focus leaves the client name. Text unchanged since GotFocus does nothing, and
    ''' empty text clears the whole slip through SlipInit. Otherwise fmSlipFindClientMech opens
    ''' modally with the typed text in SendValue1. Its choice comes back as ReciveValue1 (code),
    ''' ReciveValue2 (name) and ReciveValue6 (discount rate).
    ''' </summary>
    Private Sub txtClientName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating
        If StartEditValue = txtClientName.Text.Trim Then
            Exit Sub
        End If

        If txtClientName.Text.Trim = "" Then
            SlipInit()
            Exit Sub
        End If
        InitReciveValue()
        Try
            SendValue1 = Me.txtClientName.Text.Trim
            ' ShowDialog blocks until the lookup closes, so the ReciveValue fields are read only
            ' after the user has chosen or cancelled.
            fmSlipFindClientMech.ShowDialog()
            ' On cancel the old name comes back. The client code is cleared only when no slip
            ' number is loaded, so a loaded slip keeps its client.
            If ReciveValue1 = "" Then '취소 했을 경우
                Me.txtClientName.Text = StartEditValue
                If Me.lblSlipCode.Text = "" Then
                    lblClientCode.Text = ""
                End If
            Else                        'selected
                Me.txtClientName.Text = ReciveValue2
                Me.lblClientCode.Text = ReciveValue1
                Me.lblDcRate.Text = ReciveValue6
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Entry point for callers that set the shared formSend values before showing the form. With
    ''' formSendKey it starts a new slip preset to that client. With formSendSlipNo it moves to
    ''' formSendSlipDate, selects and loads that slip, and then places the cursor on the detail row
    ''' matching formSendSlipSubKey or else formSendSlipGdsCode. All formSend values are cleared at
    ''' the end so a later call does not repeat the request.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)

        '메뉴에서 불러졌을경우 폼이 로드된 다음 새 전표 생성...
        If formSendKey <> "" Then
            ' btnNew_Click checks the add permission and clears the form before the client is
            ' filled in.
            btnNew_Click(sender, e)
            Me.lblClientCode.Text = formSendKey
            Me.txtClientName.Text = formSendName
            ' StartEditValue records formSendName, so moving on does not open the client lookup.
            Me.txtClientName.Focus()
            StartEditValue = Me.txtClientName.Text
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf formSendSlipNo <> "" Then
            ' Setting the date raises dtSlipDate_ValueChanged, which refills the day list before
            ' the slip number is searched in it.
            Me.dtSlipDate.Value = formSendSlipDate
            Me.fGridDayList.Row = Me.fGridDayList.FindRow(formSendSlipNo, 1, Me.fGridDayList.Cols("전표번호").Index, True, True, True)
            ' The found row is loaded through fGridDayList_Click, which ignores any position below
            ' row 1.
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                ' Detail rows are matched by subkey first; the item code is used only when no
                ' subkey was passed.
                Me.fGrid.Row = Me.fGrid.FindRow(formSendSlipSubKey, 1, Me.fGrid.Cols("subkey").Index, True, True, True)
                Me.fGrid.Focus()
            ElseIf formSendSlipGdsCode <> "" Then
                Me.fGrid.Row = Me.fGrid.FindRow(formSendSlipGdsCode, 1, Me.fGrid.Cols("품목코드").Index, True, True, True)
                Me.fGrid.Focus()
            End If

        End If

        ' Cleared on every path, including when neither key was set.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
        formSendSlipGdsCode = ""
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F3 starts a new slip, F5 saves, F8 moves the slip to another date, and
    ''' F9 deletes it. F11 reloads the day-list row, Alt+Left/Right step a day, Alt+Up/Down step a
    ''' month, Alt+Home goes to today, and Alt+Add toggles the day-list size. F5, F8 and F9 do
    ''' nothing while their buttons are disabled.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                btnNew_Click(sender, e)
            Case Keys.F5
                If Not Me.btnSave.Enabled Then Exit Sub
                Dim f5Key As Object = True
                btnSave_Click(sender, e)
                f5Key = False
            Case Keys.F8
                If Not Me.btnSlipMove.Enabled Then Exit Sub
                btnSlipMove_Click(sender, e)
            Case Keys.F9
                If Not Me.btnDelete.Enabled Then Exit Sub
                Dim F9Key As Object = True
                btnDelete_Click(sender, e)
                F9Key = False
            Case Keys.F11
                Dim F11Key As Object = False
                Me.fGridDayList.Focus()
                ' F11 focuses the day list and reloads whichever row is current there.
                fGridDayList_Click(sender, e)
            Case Keys.F12

            ' As with the grid's Ctrl cases, e.Alt converts to -1 or 0, so this case value equals
            ' the arrow key only while Alt is held.
            Case (e.Alt And Keys.Left)
                e.Handled = True
                ' Focus moves to the day list before the date changes, which raises Validating on
                ' the control being left.
                Me.fGridDayList.Focus()
                btnPrevDay_Click(sender, e)
            Case (e.Alt And Keys.Right)
                e.Handled = True
                Me.fGridDayList.Focus()
                btnNextDay_Click(sender, e)

            Case (e.Alt And Keys.Up)
                e.Handled = True
                Me.fGridDayList.Focus()
                btnPrevMonth_Click(sender, e)
            Case (e.Alt And Keys.Down)
                e.Handled = True
                Me.fGridDayList.Focus()
                btnNextMonth_Click(sender, e)

            Case (e.Alt And Keys.Home)
                e.Handled = True
                Me.fGridDayList.Focus()
                btnToDay_Click(sender, e)

            Case (e.Alt And Keys.Add)
                e.Handled = True
                ' Toggles the day-list height exactly like double-clicking its group box.
                gbDayList_DoubleClick(sender, e)
                Me.fGridDayList.Focus()

            Case Else
        End Select
    End Sub

    Private Sub PrtSlip()

    End Sub

    ''' <summary>
    ''' Needs the add permission. It then clears the form and puts focus on the client name to begin
    ''' a new slip.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_반품_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SlipInit()
        txtClientName.Focus()
    End Sub

    ''' <summary>
    ''' A loaded slip (non-empty lblSlipCode) is saved as an update and needs the modify permission;
    ''' otherwise it is inserted and needs the add permission. Input validation runs before either
    ''' permission check.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Taking focus away from the current control raises its Validating before the data is
        ' checked and the SQL is built.
        btnSave.Focus()

        If Not InputDataOK() Then
            Exit Sub
        End If

        If Me.lblSlipCode.Text.Trim <> "" Then
            If UserPermission.P_SLIP_반품_MOD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                    ' ReloadDailyLIst loads the first slip of the day, and SlipInit then clears
                    ' it. The day list is refreshed while the form is left empty for the next
                    ' entry.
                    ReloadDailyLIst()
                    SlipInit()
                    Me.txtClientName.Focus()
                End If
            End If
        Else
            If UserPermission.P_SLIP_반품_ADD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If SaveSlip(EnumSaveType.TypeNewSave) Then
                    ReloadDailyLIst()
                    SlipInit()
                    Me.txtClientName.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the loaded slip after the delete permission check and a confirmation whose default
    ''' button is Cancel.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If UserPermission.P_SLIP_반품_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Taking focus raises Validating on the control being left before the slip number is read.
        btnDelete.Focus()
        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If lblSlipCode.Text = "" Then
                Exit Sub
            End If
            If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbNewLine & vbNewLine & _
                               "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" & vbNewLine & vbNewLine & _
                               "주 의 : 삭제시 물품재고 및 미수금,미지급금의 변동있습니다!!!" _
                               , "경고: 삭제 확인", MessageBoxButtons.OKCancel, _
                               MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                ' Unlike saving, SlipInit runs before ReloadDailyLIst here, so after a delete the
                ' first remaining slip of the day, if any, is shown.
                If DeleteSlip() Then
                    SlipInit()
                    ReloadDailyLIst()
                    Me.txtClientName.Focus()
                    MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts as a restore button while the day list is enlarged. The first press returns it to
    ''' DayListHeight, and a later press disposes the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If DayListHeightIsBig Then
            Me.gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            MyBase.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked day-list slip; row 0 is the header and is ignored.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If Me.fGridDayList.Row >= 1 Then
            ReloadSlipData(Me.fGridDayList.Row)
        End If
    End Sub

    ''' <summary>
    ''' Every date button and shortcut only changes dtSlipDate.Value and relies on this handler to
    ''' refill the day list.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub

    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths keeps the day of month where possible and otherwise uses the last day; the
        ' 31st becomes the 30th in a 30-day month.
        Me.dtSlipDate.Value = Me.dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        Me.dtSlipDate.Value = Me.dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        ' Now also carries the time of day, but the day-list query only uses the yyyy-MM-dd part.
        Me.dtSlipDate.Value = Now()
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        Me.dtSlipDate.Value = Me.dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        Me.dtSlipDate.Value = Me.dtSlipDate.Value.AddMonths(1)
    End Sub

    ''' <summary>
    ''' Moving the day-list cursor clears the form. The new row is loaded only when both the old and
    ''' new ranges are valid, so a change from or to an invalid range leaves the form empty. Any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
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

    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)
    End Sub

    ''' <summary>
    ''' Resets the form to an empty new slip. The grid keeps only its header row and gets one blank
    ''' data row, and slip number, client, discount rate, memo and the three totals are cleared. The
    ''' empty lblSlipCode is what later makes btnSave_Click insert rather than update.
    ''' </summary>
    Private Sub SlipInit()
        Dim sender As Object = False
        ' Setting Rows.Count to 1 drops every data row before Clear, so Rows.Add then creates the
        ' only data row, index 1.
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        Me.fGrid.Rows.Add()
        ' The blank row's 반품종류 is preset to 2, the same value used whenever this form appends a
        ' row.
        Me.fGrid(Me.fGrid.Rows.Count - 1, Me.fGrid.Cols("반품종류").Index) = 2

        Me.lblSlipCode.Text = ""
        Me.txtClientName.Text = ""
        Me.lblClientCode.Text = ""
        Me.lblDcRate.Text = ""
        Me.txtSlipMemo1.Text = ""
        Me.c1lblSlipTotal.Value = 0
        Me.c1lblSlipGrandTotal.Value = 0
        Me.c1lblSlipTax.Value = 0

        ' Re-enables the client name box so a new slip can take a client.
        Me.txtClientName.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the font stored in the registry to both grids, with defaults 굴림 and 9. It points the
    ''' day-list table adapter at the shared connection string and fills the 반품종류 map before any
    ''' slip is loaded. It also records the normal day-list height for gbDayList_DoubleClick and
    ''' btnExit_Click.
    ''' </summary>
    Private Sub fmSlipMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))
        Me.fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))

        Me.매출반품일리스트TableAdapter.ClearBeforeFill = True
        Me.매출반품일리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ' ComboSetup runs before ReloadDailyLIst so loaded 반품코드 values display through the 반품종류
        ' map.
        ComboSetup()
        ReloadDailyLIst()
        Me.fGridDayList.BringToFront()
        DayListHeightIsBig = False
        DayListHeight = Me.gbDayList.Height
    End Sub

    ''' <summary>
    ''' Fills the 매출반품일리스트 table for the date in dtSlipDate, passed as yyyy-MM-dd. It then loads the
    ''' first slip, or clears the form when the list has only its header row. Errors are only
    ''' printed, and the list is renumbered in Finally even after a failure.
    ''' </summary>
    Private Sub ReloadDailyLIst()
        Try
            ' ClearBeforeFill, set at load, makes each fill replace the previous day's rows
            ' instead of adding to them.
            Me.매출반품일리스트TableAdapter.Fill(Me.LightERPDataSet.매출반품일리스트, Format(Me.dtSlipDate.Value, "yyyy-MM-dd").ToString)
            Me.fGridDayList.AutoResize = False
            Me.fGridDayList.AutoSizeCols()

            If Me.fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            GridNumbering(Me.fGridDayList)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the slip at day-list row RowNum. It clears the form, copies the header fields from
    ''' that row, and then reads the detail lines by its 전표번호. An exception leaves the form partly
    ''' filled and is only printed.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)

        SlipInit()

        Try
            ReloadSlipHeader(RowNum)
            ReloadSlipDetail(Me.fGridDayList(RowNum, "전표번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    Private Sub ReloadMisuMiju(ByVal ClientNo As String)
    End Sub

    ''' <summary>
    ''' Copies slip number, client name, client code and memo from the day-list row, turning DBNull
    ''' into empty text. It then fetches the discount rate with GetClientDcRate from the client code
    ''' instead of reading one stored with the slip.
    ''' </summary>
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            Me.lblSlipCode.Text = IIf(IsDBNull(Me.fGridDayList(RowNum, "전표번호")), "", Me.fGridDayList(RowNum, "전표번호"))
            Me.txtClientName.Text = IIf(IsDBNull(Me.fGridDayList(RowNum, "업체명")), "", Me.fGridDayList(RowNum, "업체명"))
            Me.lblClientCode.Text = IIf(IsDBNull(Me.fGridDayList(RowNum, "업체code")), "", Me.fGridDayList(RowNum, "업체code"))
            Me.txtSlipMemo1.Text = IIf(IsDBNull(Me.fGridDayList(RowNum, "비고")), "", Me.fGridDayList(RowNum, "비고"))

            '할인율(전표마직막 선택거래처 기준)
            Me.lblDcRate.Text = GetClientDcRate(lblClientCode.Text)
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads one slip's detail lines in subkey order and writes them into fGrid, one row per
    ''' record. A trailing blank row with 반품종류 preset to 2 is left at the end. The LEFT OUTER JOIN
    ''' keeps lines whose item code has no match in 품목코드, with an empty 품명. 소계 is computed by the
    ''' query as 수량 × 단가, matching CalcGridRow.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)

        Dim sql As String = "SELECT                                                               " & vbNewLine
        sql = sql & "	  [return-sub].[return no]                 AS 전표번호     " & vbNewLine
        sql = sql & "	, [return-sub].subkey                      AS SUBKEY       " & vbNewLine
        sql = sql & "	, [return-sub].반품코드                    AS 반품코드     " & vbNewLine
        sql = sql & "	, [return-sub].[품목 code]                 AS 품목코드     " & vbNewLine
        sql = sql & "	, 품목코드.품명                            AS 품명         " & vbNewLine
        sql = sql & "	, [return-sub].수량                        AS 수량         " & vbNewLine
        sql = sql & "	, [return-sub].단가                        AS 단가         " & vbNewLine
        sql = sql & "	, [return-sub].수량 * [return-sub].단가    AS 소계         " & vbNewLine
        sql = sql & "	, [return-sub].비고                        AS 비고         " & vbNewLine
        sql = sql & "FROM                                                        " & vbNewLine
        sql = sql & "	[return-sub] LEFT OUTER JOIN 품목코드                      " & vbNewLine
        sql = sql & "	ON [return-sub].[품목 code] = 품목코드.품목코드            " & vbNewLine
        sql = sql & "WHERE                                                       " & vbNewLine
        ' SlipNo is passed through QuoteSql because it is embedded as a quoted literal.
        sql = sql & "  [return-sub].[return no] = '" & QuoteSql(SlipNo) & "'               " & vbNewLine
        sql = sql & "ORDER BY [return-sub].subkey                                " & vbNewLine

        Try
            Me.fGrid.AutoResize = True

            ' RunQrySelect fills the shared OleRdr. A result of 0 leaves the blank row from
            ' SlipInit, 1 reads the rows, and any other result shows a failure message. Every
            ' branch closes the reader.
            Select Case RunQrySelect(sql, OleRdr)
                Case 0
                    OleRdr.Close()
                    Exit Sub
                Case 1
                    While OleRdr.Read
                        ' Each record is written into the current last row, which starts as the
                        ' blank row from SlipInit, and a new blank row is appended after it.
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "subkey") = OleRdr("subkey")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "전표번호") = OleRdr("전표번호")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "품목코드") = OleRdr("품목코드")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "반품종류") = OleRdr("반품코드")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "품명") = OleRdr("품명")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "수량") = OleRdr("수량")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "단가") = OleRdr("단가")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "소계") = OleRdr("소계")
                        Me.fGrid(Me.fGrid.Rows.Count - 1, "비고") = OleRdr("비고")
                        Me.fGrid.Rows.Add()
                    End While
                    ' The row left after the loop is the trailing blank row, so it gets the
                    ' default 반품종류.
                    Me.fGrid(Me.fGrid.Rows.Count - 1, Me.fGrid.Cols("반품종류").Index) = 2
                    GridNumbering(Me.fGrid)
                    OleRdr.Close()

                    Me.c1lblSlipTotal.Value = CalcColSum(Me.fGrid, Me.fGrid.Cols("소계").Index)
                    Me.c1lblSlipGrandTotal.Value = Me.c1lblSlipTotal.Value * 1.1
                    Me.c1lblSlipTax.Value = Me.c1lblSlipGrandTotal.Value - Me.c1lblSlipTotal.Value

                Case -1
                    OleRdr.Close()
                    MessageBox.Show("반품전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("반품전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        Catch ex As Exception
            MessageBox.Show("반품전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        Finally


        End Try

    End Sub

    Private Function MakeSqlNew() As String
        Dim sql As String = ""
        Dim ReturnValue As String = ""

        Try

            sql = sql & "-- 변수 선언 시작                                                                         " & vbNewLine
            sql = sql & "-- 메인 헤더 에서 사용할 변수 선언끝                                                     " & vbNewLine
            sql = sql & "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "-- 메인 헤더 에서 사용할 변수 선언끝                                                     " & vbNewLine
            sql = sql & "                                                                                          " & vbNewLine

            sql = sql & "-- 전표 서브 에서 사용할 변수 선언끝                                                     " & vbNewLine
            sql = sql & "DECLARE @반품코드        NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "DECLARE @품목코드        NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "DECLARE @수량            INT                                                              " & vbNewLine
            sql = sql & "DECLARE @단가            INT                                                              " & vbNewLine
            sql = sql & "DECLARE @비고            NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "-- 전표 서브 에서 사용할 변수 선언끝                                                     " & vbNewLine

            sql = sql & "-- 변수 선언 끝                                                                           " & vbNewLine

            '메인 테이블

            sql = sql & "SELECT                                                                                    " & vbNewLine
            ' The number is the yyMM prefix of the slip date joined to the last four digits of the
            ' highest matching number, then plus 1; adding the integer turns the joined string
            ' into a number. If the highest number ends in 0012, the new one ends in 0013. With no
            ' slip yet for that month, ISNULL supplies 0000 and the new one ends in 0001.
            sql = sql & "    @NEW_SLIP_NO = '" & Format(Me.dtSlipDate.Value, "yy") & Format(Me.dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbNewLine
            sql = sql & "FROM                                                                                     " & vbNewLine
            sql = sql & "(                                                                                        " & vbNewLine
            sql = sql & "	SELECT                                                                                  " & vbNewLine
            sql = sql & "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                              " & vbNewLine
            sql = sql & "	FROM                                                                                    " & vbNewLine
            sql = sql & "		(                                                                                   " & vbNewLine
            sql = sql & "		SELECT MAX([return no]) 최종전표번호                                                " & vbNewLine
            sql = sql & "		FROM   [return]                                                                     " & vbNewLine
            ' Only numbers from the prefix followed by 0000 to the prefix followed by 9999 are
            ' considered, compared as strings. Numbers beginning with r are excluded.
            sql = sql & "		WHERE  [return no] >= '" & Format(Me.dtSlipDate.Value, "yy") & Format(Me.dtSlipDate.Value, "MM") & "0000'" & vbNewLine
            sql = sql & "		       AND                                                                                         " & vbNewLine
            sql = sql & "		       [return no] <= '" & Format(Me.dtSlipDate.Value, "yy") & Format(Me.dtSlipDate.Value, "MM") & "9999'" & vbNewLine
            sql = sql & "		       AND                                                                          " & vbNewLine
            sql = sql & "		       LEFT([return no],1) <> 'r'                                                   " & vbNewLine
            sql = sql & "		) AS A                                                                              " & vbNewLine
            sql = sql & ") AS B;                                                                                  " & vbNewLine

            sql = sql & "INSERT INTO [return]                                                                     " & vbNewLine
            sql = sql & "(                                                                                        " & vbNewLine
            sql = sql & "	 [return no]                                                                            " & vbNewLine
            sql = sql & "	,[업체code]                                                                             " & vbNewLine
            sql = sql & "	,[일자]                                                                                 " & vbNewLine
            sql = sql & "	,[비고]                                                                                 " & vbNewLine
            sql = sql & ")                                                                                        " & vbNewLine
            sql = sql & "    Values                                                                               " & vbNewLine
            sql = sql & "(                                                                                        " & vbNewLine
            sql = sql & "   @NEW_SLIP_NO                                                                          " & vbNewLine

            ' Client code and memo are quoted with QuoteSql; the date is stored as yyyy-MM-dd text
            ' taken from dtSlipDate.
            sql = sql & ",'" & QuoteSql(lblClientCode.Text.Trim) & "'                                                       " & vbNewLine
            sql = sql & ",'" & Format(Me.dtSlipDate.Value, "yyyy-MM-dd") & "'                                        " & vbNewLine
            sql = sql & ",'" & QuoteSql(Me.txtSlipMemo1.Text.Trim) & "'                                                        " & vbNewLine
            sql = sql & ");                                                                                       " & vbNewLine

            sql = sql & "    /* --================================================ */       " & vbNewLine

            '서브 테이블 거래 내역 레코드 수만큼 insert 행을 생성 한다.
            '기존 insert 한 행에(누적 추가 업데이트) 해당 행번호 갖음...
            For m As Integer = 1 To (Me.fGrid.Rows.Count - 1)
                ' Rows without an item code or a return type, such as the trailing blank row, are
                ' not written.
                If IsNothing(Me.fGrid(m, "품목코드")) Or _
                    IsNothing(Me.fGrid(m, "반품종류")) Then
                    Continue For
                End If
                sql = sql & "SET @반품코드         =  '" & QuoteSql(Me.fGrid(m, "반품종류")) & "';  " & vbNewLine
                sql = sql & "SET @품목코드         =  '" & QuoteSql(Me.fGrid(m, "품목코드")) & "';  " & vbNewLine
                ' 수량 and 단가 are written unquoted into INT variables, with 0 used for empty cells.
                sql = sql & "SET @수량             =  " & IIf(IsNothing(Me.fGrid(m, "수량")), 0, Me.fGrid(m, "수량")) & ";     " & vbNewLine
                sql = sql & "SET @단가             =  " & IIf(IsNothing(Me.fGrid(m, "단가")), 0, Me.fGrid(m, "단가")) & ";     " & vbNewLine
                sql = sql & "SET @비고             =  '" & QuoteSql(IIf(IsNothing(Me.fGrid(m, "비고")), "", Me.fGrid(m, "비고"))) & "';  " & vbNewLine

                ' Each line reuses the same variables, set just above, so the INSERT always sees
                ' the current row's values.
                sql = sql & "INSERT INTO [return-sub]                                       " & vbNewLine
                sql = sql & "    (                                                          " & vbNewLine
                sql = sql & "     [return no]                                               " & vbNewLine
                sql = sql & "    ,[반품코드]                                                " & vbNewLine
                sql = sql & "    ,[품목 code]                                               " & vbNewLine
                sql = sql & "    ,[수량]                                                    " & vbNewLine
                sql = sql & "    ,[단가]                                                    " & vbNewLine
                sql = sql & "    ,[비고]                                                    " & vbNewLine
                sql = sql & "    )                                                          " & vbNewLine
                sql = sql & "    VALUES                                                     " & vbNewLine
                sql = sql & "    (                                                          " & vbNewLine
                sql = sql & "        @NEW_SLIP_NO                                           " & vbNewLine
                sql = sql & "     ,  @반품코드                                              " & vbNewLine
                sql = sql & "     ,  @품목코드                                              " & vbNewLine
                sql = sql & "     ,  @수량                                                  " & vbNewLine
                sql = sql & "     ,  @단가                                                  " & vbNewLine
                sql = sql & "     ,  @비고                                                  " & vbNewLine
                sql = sql & "    );                                                         " & vbNewLine

            Next

            sql = sql & "/* ------------------------------------------------------------------------  */" & vbNewLine
            ' The last result of the batch is the new slip number.
            sql = sql & "SELECT @NEW_SLIP_NO;                                           " & vbNewLine

            ReturnValue = sql

        Catch ex As Exception
            Debug.Print(ex.Message)
            ReturnValue = ""
        End Try
        Debug.Print(sql)
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Builds one batch that rewrites an existing slip. The header gets the current client code and
    ''' memo, while its date is not touched here. Every [return-sub] line of the slip is deleted one
    ''' at a time through a cursor, and the complete grid rows are inserted again under the same
    ''' number. Returns an empty string if building fails.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim sql As String = ""
        Dim ReturnValue As String = ""

        Try
            sql = ""
            '변수 선언부
            sql = sql & "-- 변수 선언 시작                                                                         " & vbNewLine
            sql = sql & "DECLARE @UPDATE_SLIP_NO  NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "-- 메인 헤더 에서 사용할 변수 선언끝                                                     " & vbNewLine
            sql = sql & "                                                                                          " & vbNewLine

            sql = sql & "-- 전표 서브 에서 사용할 변수 선언끝                                                     " & vbNewLine
            sql = sql & "DECLARE @반품코드        NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "DECLARE @품목코드        NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "DECLARE @수량            INT                                                              " & vbNewLine
            sql = sql & "DECLARE @단가            INT                                                              " & vbNewLine
            sql = sql & "DECLARE @비고            NVARCHAR(50)                                                     " & vbNewLine
            sql = sql & "-- 전표 서브 에서 사용할 변수 선언끝                                                     " & vbNewLine

            sql = sql & "-- 변수 선언 끝                                                                           " & vbNewLine
            '업데이트할 전표번호
            sql = sql & "SET @UPDATE_SLIP_NO = '" & QuoteSql(lblSlipCode.Text.Trim) & "'                                     " & vbNewLine
            sql = sql & "-- 전표 번호 만들기 끝...                                                                 " & vbNewLine

            '메인 테이블 수정
            sql = sql & "UPDATE [return]                                                                              " & vbNewLine
            sql = sql & "SET                                                                                       " & vbNewLine

            sql = sql & "	 [업체code]           ='" & QuoteSql(lblClientCode.Text.Trim) & "'                                 " & vbNewLine
            sql = sql & "	,[비고]               ='" & QuoteSql(txtSlipMemo1.Text.Trim) & "'                                  " & vbNewLine
            sql = sql & "WHERE                                                                                     " & vbNewLine
            sql = sql & "    [return no]  = @UPDATE_SLIP_NO                                                        " & vbNewLine

            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbNewLine
            sql = sql & "DECLARE @SlipSubNo  int                                                                   " & vbNewLine
            sql = sql & "-- 변수 선언 끝                                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 커서 선언 및 사용테이블 정의                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "DECLARE Cur CURSOR FOR                                                                    " & vbNewLine
            ' The cursor walks every detail line of the slip, and each pass deletes exactly the
            ' line just fetched, by number and subkey.
            sql = sql & "SELECT SD.[return no] , SD.subkey FROM [return-sub] as sd                                    " & vbNewLine
            sql = sql & "WHERE  SD.[return no] = @UPDATE_SLIP_NO;                                                  " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "OPEN Cur;                                       -- 커서 오픈                              " & vbNewLine
            sql = sql & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "WHILE @@FETCH_STATUS = 0                                                                  " & vbNewLine
            sql = sql & "BEGIN                                                                                     " & vbNewLine
            sql = sql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbNewLine
            sql = sql & "    DELETE FROM [return-sub]  WHERE [return no] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbNewLine
            sql = sql & "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbNewLine
            sql = sql & "END                                                                                       " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "CLOSE Cur;                                                                                " & vbNewLine
            sql = sql & "DEALLOCATE Cur;                                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 커서 닫고 메모리 해제                                                                  " & vbNewLine
            sql = sql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbNewLine

            '서브 테이블 거래 내역 레코드 수만큼 insert 행을 생성 한다.
            '기존 insert 한 행에 해당 행번호 갖음...
            For m As Integer = 1 To (Me.fGrid.Rows.Count - 1)
                ' Same row filter and values as MakeSqlNew, but the lines are attached to
                ' @UPDATE_SLIP_NO.
                If IsNothing(Me.fGrid(m, "품목코드")) Or _
                IsNothing(Me.fGrid(m, "반품종류")) Then
                    Continue For
                End If
                sql = sql & "SET @반품코드         =  '" & QuoteSql(Me.fGrid(m, "반품종류")) & "';  " & vbNewLine
                sql = sql & "SET @품목코드         =  '" & QuoteSql(Me.fGrid(m, "품목코드")) & "';  " & vbNewLine
                sql = sql & "SET @수량             =  " & IIf(IsNothing(Me.fGrid(m, "수량")), 0, Me.fGrid(m, "수량")) & ";     " & vbNewLine
                sql = sql & "SET @단가             =  " & IIf(IsNothing(Me.fGrid(m, "단가")), 0, Me.fGrid(m, "단가")) & ";     " & vbNewLine
                sql = sql & "SET @비고             =  '" & QuoteSql(IIf(IsNothing(Me.fGrid(m, "비고")), "", Me.fGrid(m, "비고"))) & "';  " & vbNewLine

                sql = sql & "INSERT INTO [return-sub]                                       " & vbNewLine
                sql = sql & "    (                                                          " & vbNewLine
                sql = sql & "     [return no]                                               " & vbNewLine
                sql = sql & "    ,[반품코드]                                                " & vbNewLine
                sql = sql & "    ,[품목 code]                                               " & vbNewLine
                sql = sql & "    ,[수량]                                                    " & vbNewLine
                sql = sql & "    ,[단가]                                                    " & vbNewLine
                sql = sql & "    ,[비고]                                                    " & vbNewLine
                sql = sql & "    )                                                          " & vbNewLine
                sql = sql & "    VALUES                                                     " & vbNewLine
                sql = sql & "    (                                                          " & vbNewLine
                sql = sql & "        @UPDATE_SLIP_NO                                        " & vbNewLine
                sql = sql & "     ,  @반품코드                                              " & vbNewLine
                sql = sql & "     ,  @품목코드                                              " & vbNewLine
                sql = sql & "     ,  @수량                                                  " & vbNewLine
                sql = sql & "     ,  @단가                                                  " & vbNewLine
                sql = sql & "     ,  @비고                                                  " & vbNewLine
                sql = sql & "    );                                                         " & vbNewLine
            Next
            '모든 처리 끝나면 처리된 전표번호를 반환 한다..
            sql = sql & "SELECT @UPDATE_SLIP_NO;                                                                 " & vbNewLine
            ReturnValue = sql

        Catch ex As Exception
            Debug.Print(ex.Message)
            ReturnValue = ""
        End Try
        Debug.Print(sql)
        Return ReturnValue
    End Function

    Private Function MakeSqlDelete() As String
        Dim sql As String = ""
        Dim ReturnValue As String = ""

        Try
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 반품디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbNewLine
            sql = sql & "DECLARE @SlipSubNo  int                                                                   " & vbNewLine
            sql = sql & "-- 변수 선언 끝                                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 커서 선언 및 사용테이블 정의                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            ' The slip number is set once and used by both the cursor query and the final header
            ' delete.
            sql = sql & "SET @SlipNo = '" & QuoteSql(lblSlipCode.Text.Trim) & "';                                            " & vbNewLine
            sql = sql & "DECLARE Cur CURSOR FOR                                                                    " & vbNewLine
            sql = sql & "SELECT SD.subkey FROM [return-sub] as sd                                                  " & vbNewLine
            sql = sql & "WHERE  SD.[return no] = @SlipNo;                                                          " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "OPEN Cur;                              -- 커서 오픈                                       " & vbNewLine
            sql = sql & "FETCH NEXT FROM Cur INTO @SlipSubNo;   -- 최초 레코드 한개 읽어 오기                      " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "WHILE @@FETCH_STATUS = 0                                                                  " & vbNewLine
            sql = sql & "BEGIN                                                                                     " & vbNewLine
            sql = sql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbNewLine
            ' Each pass deletes only the line whose subkey was just fetched, so lines are removed
            ' one statement at a time.
            sql = sql & "    DELETE FROM [return-sub]  WHERE [return no] = @SlipNo AND [SUBKEY] = @SlipSubNo       " & vbNewLine
            sql = sql & "	FETCH NEXT FROM Cur	INTO @SlipSubNo;   -- 다음 레코드 한개 읽어 오기                     " & vbNewLine
            sql = sql & "END                                                                                       " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "CLOSE Cur;                                                                                " & vbNewLine
            sql = sql & "DEALLOCATE Cur;                                                                           " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 커서 닫고 메모리 해제                                                                  " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbNewLine
            sql = sql & "-- 반품마스터 테이블에서 삭제 처리 쿼리                                                   " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            ' The header is removed only after the cursor loop has gone through every detail line.
            sql = sql & "DELETE FROM [return] WHERE [return no] = @SlipNo                                          " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "PRINT @SlipNo + ' 반품 전표 삭제됨..'                                                     " & vbNewLine
            sql = sql & "-----------------------------------------------------------------------                   " & vbNewLine
            sql = sql & "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbNewLine

            sql = sql & "SELECT @SlipNo;                                                                 " & vbNewLine
            ReturnValue = sql

        Catch ex As Exception
            Debug.Print(ex.Message)
            ReturnValue = ""
        End Try
        Debug.Print(sql)
        Return ReturnValue
    End Function

    ''' <summary>
    ''' On entering the grid, the cursor moves to at least row 1 and to the 반품종류 column or further
    ''' right, so entry never starts in the header or in a column left of it.
    ''' </summary>
    Private Sub fGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Enter
        If Me.fGrid.Row < 1 Then
            Me.fGrid.Row = 1
        End If
        If Me.fGrid.Col < Me.fGrid.Cols("반품종류").Index Then
            Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index
        End If
    End Sub

    ''' <summary>
    ''' Reads every 반품코드/반품종류 pair, sorted by code, into a SortedList keyed by code. That list
    ''' becomes the DataMap of the 반품종류 column, so cells hold the code while the grid shows the type
    ''' name. A duplicate code makes SortedList.Add throw; the exception is swallowed and the map is
    ''' not set. With a result other than 1 the map is not set either.
    ''' </summary>
    Private Sub ComboSetup()
        Dim SortList As SortedList = New SortedList
        Dim sql As String

        sql = "SELECT                                     " & vbNewLine
        sql = sql & "     반품.반품코드    AS 반품코드 " & vbNewLine
        sql = sql & "    ,반품.반품종류    AS 반품종류 " & vbNewLine
        sql = sql & "FROM                              " & vbNewLine
        sql = sql & "     [반품코드]       AS 반품     " & vbNewLine
        sql = sql & "ORDER BY                          " & vbNewLine
        sql = sql & "     반품.반품코드                " & vbNewLine

        Try
            Select Case RunQrySelect(sql, OleRdr)
                Case 0
                    OleRdr.Close()
                    Exit Sub
                Case 1
                    While OleRdr.Read
                        SortList.Add(OleRdr("반품코드"), OleRdr("반품종류"))
                    End While
                    OleRdr.Close()
                    ' Assigned only after every pair was read, so a partial list is never used as
                    ' the map.
                    Me.fGrid.Cols("반품종류").DataMap = SortList
                Case -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Restores the normal look of the client name and memo boxes through txtBoxLostFocusColor.
    ''' </summary>
    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, txtSlipMemo1.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Records the box's text in StartEditValue on entry. txtClientName_Validating compares against
    ''' it to decide whether a lookup is needed.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, txtSlipMemo1.GotFocus
        StartEditValue = CType(sender, System.Windows.Forms.TextBox).Text.ToString
        txtBoxGotFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Toggles the day list between 70 percent of the form height and the height saved at load; an
    ''' 800-pixel-high form gives 560.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbDayList.DoubleClick
        If Not DayListHeightIsBig Then
            Me.gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else
            Me.gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the grid's input mode to Hangul on each cell entry.
    ''' </summary>
    Private Sub fGrid_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        If Not Me.fGrid.ImeMode = Windows.Forms.ImeMode.Hangul Then
            Me.fGrid.ImeMode = Windows.Forms.ImeMode.Hangul
        End If

        If Not Me.fGrid.Focused Then
            Exit Sub
        End If

        If Me.fGrid.Col = Me.fGrid.Cols("반품종류").Index Then

        End If
    End Sub

    ''' <summary>
    ''' Hands the loaded slip to fmMoveSlipDate through the shared formSend values (type, number,
    ''' date) and shows it modally. A non-empty ReciveValue1 means the move succeeded and holds the
    ''' new date. Yes jumps to that date, which reloads the day list through
    ''' dtSlipDate_ValueChanged; No refreshes the current day's list and clears the form.
    ''' </summary>
    Private Sub btnSlipMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipMove.Click
        If UserPermission.P_SLIP_반품_MOD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Taking focus raises Validating on the control being left before the slip number is read.
        Me.btnSlipMove.Focus()

        If lblSlipCode.Text = "" Then
            MessageBox.Show("이동할 전표가 지정되지 않았습니다." & vbNewLine & "이동할 전표를 먼저 선택하세요.", "전표이동 안내", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            formSendSlipType = enumSlipTypeCode.SLIP_TYPE_MECH_RETURN
            formSendSlipNo = lblSlipCode.Text
            formSendSlipDate = Me.dtSlipDate.Value.ToShortDateString()

            ' ShowDialog blocks, so ReciveValue1 is read only after the move dialog has closed.
            fmMoveSlipDate.ShowDialog()

            If Not ReciveValue1 = "" Then
                If MessageBox.Show("전표이동이 성공하였습니다." & vbNewLine & "변경된 날짜로 이동하시겠습니까?", "날짜 이동 확인", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Me.dtSlipDate.Value = ReciveValue1
                Else
                    ReloadDailyLIst()
                    SlipInit()
                    Me.txtClientName.Focus()
                End If
            End If
        End If

    End Sub
End Class
