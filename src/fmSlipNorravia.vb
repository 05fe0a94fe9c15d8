''' <summary>
''' Enters, edits, deletes, date-moves and prints purchase slips, which are stored as a header row
''' in [buy] and detail rows in [buy-sub], beside a day list driven by the dtSlipDate picker.
''' Changing the date refills fGridDayList through ReloadDailyLIst, and picking a row there loads
''' its header fields and detail lines into fGrid through ReloadSlipData. Grid edits recalculate
''' each line's 소계 and the slip totals. Saving checks the input with InputDataOK, builds one T-SQL
''' batch with MakeSqlNew or MakeSqlUpdate and runs it through RunQryInsert; deleting does the same
''' with MakeSqlDelete. Lookup, print and move dialogs exchange data only through the shared
''' SendValue*, ReciveValue* and formSend* variables, so each caller sets them before ShowDialog and
''' reads or clears them afterward. The auto print, print preview and last unit price options
''' persist as "1"/"0" registry values.
''' </summary>
Public Class fmSlipNorravia
    Private tmpGdsKey As String = ""
    ''' <summary>
    ''' Text a header box held when it gained focus, recorded by txtClientName_Enter; the Validating
    ''' handler compares against it to decide whether a lookup dialog is needed, and
    ''' fGrid_ValidateEdit passes it on to mFindGdsValidateEdit.
    ''' </summary>
    Private StartEditValue As String = ""
    ''' <summary>
    ''' True while gbDayList is stretched by gbDayList_DoubleClick; in that state btnExit_Click
    ''' shrinks the list instead of closing the form.
    ''' </summary>
    Private DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' Normal height of gbDayList, captured at load and restored whenever the enlarged list is
    ''' collapsed.
    ''' </summary>
    Private DayListHeight As Integer
    ''' <summary>
    ''' Returns True only when a client code is present, at least one grid row has a 품목코드, no coded
    ''' row has a zero 수량, no uncoded row carries a 소계, and the user accepts any coded row whose 소계
    ''' is zero. Each failure shows its own message and returns False at once, so the checks after
    ''' it are skipped.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim ReturnResult As Boolean = True

        Dim r As Integer
        Dim CheckNotNullRow As Boolean = False
        Dim ThereIsNotGoodsSelected As Boolean = False
        InputDataOK = False

        ' Trimming in place means both the check below and the SQL built later see the trimmed
        ' values.
        lblClientCode.Text = Trim(lblClientCode.Text)
        txtSlipMemo1.Text = Trim(txtSlipMemo1.Text)

        ' A slip cannot be saved without a client; focus goes to the client name box, whose
        ' Validating handler opens the client lookup.
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Exit Function
        End If

        ' Header row plus a single row without a 품목코드 is the blank slip SlipInit leaves. Any error
        ' while reading the cell is ignored, and the row loop below catches the same case through
        ' CheckNotNullRow.
        Try
            If fGrid.Rows.Count = 2 And IsNothing(fGrid(1, "품목코드")) Then
                ReturnResult = False
                MessageBox.Show("거래내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & _
                                "품목을 선택하지 않고 전표를 저장할 수 없습니다.", _
                                "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        Catch ex As Exception

        End Try

        ' Row 0 is the header, so data rows run from 1. Rows without a 품목코드 pass only when their
        ' 소계 is zero or empty, as with the trailing blank row the grid always keeps.
        For r = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid(r, "품목코드")) Then
                '전표 마지막줄 공백이면 패스...
                If (fGrid(r, "소계") <> 0) Then
                    ReturnResult = False
                    MessageBox.Show("거래내역이 없습니다. 품목을 선택하세요." & vbCrLf & vbCrLf & _
                                    "품목을 선택하지 않고 금액만 처리 할 수 없습니다.", _
                                    "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                Continue For
            Else
                '품목코드가 있으면
                If fGrid(r, "수량") = 0 Then
                    ReturnResult = False
                    MessageBox.Show("수량이 지정되지 않았습니다." & vbCrLf & vbCrLf & _
                                    "품목 수량 지정없이 전표를 발행 하실 수 없습니다.", _
                                    "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                Else
                    If fGrid(r, "소계") = 0 Then
                        ThereIsNotGoodsSelected = True
                    End If
                End If
                CheckNotNullRow = True
            End If
        Next

        ' Reached when no data row had a 품목코드, for example a grid holding only blank rows.
        If CheckNotNullRow = False Then
            MessageBox.Show("거래내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & _
                            "품목을 선택하지 않고 전표를 저장할 수 없습니다.", _
                            "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        ' The question defaults to Cancel (Button2), so pressing Enter leaves the slip unsaved.
        If ThereIsNotGoodsSelected Then
            If MessageBox.Show("수량만 지정되어 있고 금액이 지정되지 않았습니다." & vbCrLf & vbCrLf & _
                            "비용발생 없이 품목의 입/출고가 발생합니다." & vbCrLf & vbCrLf & _
                            "계속 하시겠습니까?", "내역 확인", _
                            MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                            MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                ReturnResult = False
                Exit Function
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Builds the delete batch with MakeSqlDelete and runs it; only a RunQryInsert result of 0
    ''' counts as success. A result of -1 returns False without a message here, any other result
    ''' shows a generic stop message, and an exception shows its own text.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        DeleteSlip = False

        Dim tmpQry As String = ""
        tmpQry = MakeSqlDelete()
        Debug.Print(tmpQry)
        Try
            Select Case RunQryInsert(tmpQry)
                Case -1 '트랜잭션 실패
                Case 0 : DeleteSlip = True                                     '성공
                Case Else : MessageBox.Show("오류에 의해 처리가 중지되었습니다.") '트랜잭션 실패
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds an insert or update batch according to st, asks for confirmation on updates only, and
    ''' runs the batch. On success ReciveValue1 carries the slip number, which btnSave_Click writes
    ''' into the history log and which the print preview receives when auto print is on.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        SaveSlip = False
        Dim SaveResult As Integer = 1
        Dim tmpQry As String = ""

        Select Case st
            Case EnumSaveType.TypeNewSave
                tmpQry = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                tmpQry = MakeSqlUpdate()
        End Select

        Debug.Print(tmpQry)
        ' The SQL is built before this question, so a cancelled update simply discards it; new
        ' slips are saved without asking.
        If st = EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" & vbCrLf & vbCrLf & _
                               "수정사항은 복구되지 않습니다.", "업데이트 확인", _
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Function
            End If
        End If

        Try
            Select Case RunQryInsert(tmpQry)
                Case -1 '트랜잭션 실패
                Case 0 : SaveSlip = True : Debug.Print(ReciveValue1) '성공 - 성공시 ReciveValue1에 전표번호 넘어옴.
                    ' Reads the same registry value that chkAutoPrint writes. "0", which is also
                    ' the default when the value is missing, skips printing; any other value opens
                    ' the print preview for the slip just saved.
                    If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, _
                                     "SLIP_AUTOPRINTMEIP", "0") = "0" Then
                    Else
                        ' The preview dialog takes the slip date in SendValue1 and the new number
                        ' in SendValue2; both are cleared again once it closes.
                        SendValue1 = dtSlipDate.Value.Date.ToShortDateString
                        SendValue2 = ReciveValue1
                        PrtSlip()
                        SendValue1 = ""
                        SendValue2 = ""
                    End If

                Case Else : MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Every committed cell change recomputes that row's 소계 and the three total labels.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged

        Try
            CalcGridRow(e.Row)
        Catch ex As Exception
        End Try

        ' Totals add 10% tax to the 소계 sum: a sum of 10000 gives a grand total of 11000 and tax of
        ' 1000, the tax being taken as the difference rather than computed separately.
        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
        c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
        c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value

    End Sub
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        Try
            Debug.Print(StartEditValue.ToString())
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by four header boxes; txtClientName_LostFocus undoes the colouring with
    ''' txtBoxLostFocusColor.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, txtClientNameMech.GotFocus, txtOrderNo.GotFocus, txtSlipMemo1.GotFocus
        txtBoxGotFocusColor(sender, e)
    End Sub
    ''' <summary>
    ''' Enter acts as Tab for the header boxes and the date picker, and e.Handled stops the key
    ''' reaching the control. After the client name, the grid's current column is set to 품명 so item
    ''' entry starts there.
    ''' </summary>
    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress, txtClientNameMech.KeyPress, dtSlipDate.KeyPress, txtOrderNo.KeyPress
        '포커스 이동
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            If CType(sender, Control).Name = "txtClientName" Then
                fGrid.Col = fGrid.Cols("품명").Index
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles keys while the grid is not in edit mode: Enter moves right and wraps to the next
    ''' row, Delete removes the selected rows, F12 opens the price history, Ctrl+C and Ctrl+V copy
    ''' and paste an item code, and any other key re-enables editing.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim tmpRndChk As Integer = 0

        '리턴 = 탭 -> 오른쪽 자동이동
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                '리턴 = 탭 -> 오른쪽 자동이동
                e.SuppressKeyPress = True
                ' Stepping past the last column raises IndexOutOfRangeException, which is caught
                ' to wrap to the next line. On a row without a 품목코드 the cursor returns to 품명 on
                ' the same row instead, so an empty line cannot be skipped.
                Try
                    fGrid.Col += 1
                Catch ex As System.IndexOutOfRangeException
                    If IsNothing(fGrid(fGrid.Row, "품목코드")) Then
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        Try
                            ' Moving below the last row throws too; a new row is then added only
                            ' while there are fewer than 10 rows, that is header plus at most 9
                            ' data rows, matching the row-9 limit in fGrid_KeyDownEdit.
                            fGrid.Row += 1
                        Catch exc As System.IndexOutOfRangeException
                            If fGrid.Rows.Count < 10 Then
                                fGrid.Rows.Add()
                                fGrid.Row = fGrid.Rows.Count - 1
                                GridNumbering(fGrid)
                            End If
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If

                Catch ex As Exception

                End Try
            Case Windows.Forms.Keys.Delete 'Delete Key 누르면 줄 지우기...
                '행삭제 확인
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", _
                                    MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    ' A single-row selection removes the cursor row; a range removes r2 − (r1 − 1)
                    ' rows starting at r1, e.g. r1 = 3 and r2 = 5 removes 3 rows.
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, _
                                               fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' Removing every data row would leave only the header, so one blank row is
                    ' restored and initialised to keep the grid editable.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If
                    ' Row numbers are rewritten and the totals recalculated here from the rows
                    ' that remain.
                    GridNumbering(fGrid)
                    e.Handled = True
                    fGrid.Col = fGrid.Cols("품명").Index
                    c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
                    c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
                    c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value
                End If
            ' F12 needs a selected client and a data row with a 품목코드; otherwise it does nothing.
            Case Windows.Forms.Keys.F12
                e.Handled = True
                If lblClientCode.Text.Trim = "" Then
                    Exit Sub
                End If
                If fGrid.Row < 1 Then
                    Exit Sub
                End If
                '현재줄 품목코드 없으면 나가기
                If IsNothing(fGrid(fGrid.Row, "품목코드")) Then
                    Exit Sub
                End If

                ' RemindPrice returns the chosen price in ReciveValue1, a blank value meaning
                ' cancelled; the price goes into 단가 and the cursor jumps to 비고.
                RemindPrice(enumSlipTypeCode.SLIP_TYPE_NORRAVIA, lblClientCode.Text, txtClientName.Text.Trim(), fGrid(fGrid.Row, "품목코드"), fGrid(fGrid.Row, "품명"))
                If ReciveValue1.Trim = "" Then
                    '취소
                Else
                    fGrid(fGrid.Row, "단가") = CDec(ReciveValue1)
                    fGrid.Col = fGrid.Cols("비고").Index
                End If

            ' e.KeyCode carries no modifier bits, so the case value Keys.C And e.Control is Keys.C
            ' when Control is held and 0 (Keys.None) otherwise; a plain C therefore falls through
            ' to Case Else.
            Case Keys.C And e.Control
                '품목코드 가리키고 ctrl + c 누르면 복사된것처럼... 다른 품명란에서 ctrl+v 붙이기
                If fGrid.Row < 1 Then Exit Sub
                ' Copies the row's 품목코드 rather than the cell under the cursor, so Ctrl+C works
                ' from any column of the row.
                ClipboardSet(fGrid(fGrid.Row, "품목코드"))
            Case Keys.V And e.Control

                If fGrid.Row < 1 Then Exit Sub

                ' Paste always targets 품명 on the current row: the editor is opened, filled with
                ' the clipboard text, and {END} puts the caret at its end, so committing the edit
                ' goes through fGrid_ValidateEdit like typed text.
                fGrid.Col = fGrid.Cols("품명").Index
                fGrid.StartEditing()
                fGrid.Editor.Text = ClipboardGet()
                SendKeys.Send("{END}")
            Case Else
                fGrid.AllowEditing = True
        End Select
    End Sub
    ''' <summary>
    ''' Acts on Enter during editing only when the cursor is in the last column: on the last row it
    ''' adds a new row or, from row 9 on, ends editing and moves focus to the next control; on any
    ''' other row it drops to the next row's 품명.
    ''' </summary>
    Private Sub fGrid_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGrid.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                '맨 마지막 줄 입력 마지막 칼럼에서는 행 추가
                If fGrid.Row = fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    ' Row 9 is the last data row allowed, so from there focus leaves the grid
                    ' instead of adding a tenth.
                    If fGrid.Row >= 9 Then
                        '포커스 이동
                        fGrid.FinishEditing()
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Else
                        fGrid.Rows.Add()
                        fGrid.Row = fGrid.Rows.Count - 1
                        GridNumbering(fGrid)

                        ' TopRow scrolls the new row to the top of the visible area.
                        fGrid.TopRow = fGrid.Row
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If

                ElseIf fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    '마지막 칼럼이면 아래줄로
                    fGrid.Row += 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Runs when an edit is committed. For the 품명 column it requires a client, looks up the typed
    ''' text as an item and, when one is chosen, fills the row's code, name, p/p and 단가; the row and
    ''' slip totals are then recalculated whichever column was edited.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        ' The edit is cancelled and the editor emptied so the typed text is not kept while no
        ' client is chosen.
        If e.Col = fGrid.Cols("품명").Index And lblClientCode.Text.Trim = "" Then
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            fGrid.Editor.Text = ""
            txtClientName.Focus()
            Exit Sub
        End If

        If e.Col = fGrid.Cols("품명").Index Then
            '변함없으면 -> 커서만 이동
            If fGrid.Editor.Text.Equals(fGrid(e.Row, e.Col)) Then
                Exit Sub
            End If

            ' ReciveValue* is cleared first, so a blank ReciveValue1 afterwards means the lookup
            ' was cancelled or found nothing.
            InitReciveValue()
            mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, lblClientCode.Text)

            ' With no item chosen, the editor is reset to the cell's previous text and e.Cancel
            ' rejects the edit.
            If ReciveValue1 = "" Then
                fGrid.Editor.Text = "" & fGrid(e.Row, e.Col)
                e.Cancel = True
            Else
                ' InitSlipGridRow resets the row before it is refilled, so values from an item
                ' previously on this row do not carry over. The name goes into the editor text
                ' rather than the cell because the editor's text is what the grid commits after
                ' this event.
                InitSlipGridRow(fGrid, e.Row)
                fGrid(fGrid.Row, "품목코드") = ReciveValue1
                fGrid.Editor.Text = Trim(ReciveValue2)
                fGrid(fGrid.Row, "p/p") = Trim(ReciveValue8)

                ' With chkLastUnitPrice on, 단가 comes from FindGdsLastUnitPriceNorravia for this
                ' client and item; otherwise it takes ReciveValue8, the same value written to p/p.
                If chkLastUnitPrice.Checked Then
                    fGrid(fGrid.Row, "단가") = FindGdsLastUnitPriceNorravia(lblClientCode.Text, ReciveValue1, ReciveValue7)
                Else
                    fGrid(fGrid.Row, "단가") = ReciveValue8
                End If

                GridNumbering(fGrid)
            End If
        End If
        ' Runs for every committed column, so editing 수량 or 단가 updates 소계 and the totals at once.
        CalcGridRow(e.Row)
        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
        c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
        c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value
    End Sub
    ''' <summary>
    ''' 소계 = 수량 × 단가, e.g. 수량 3 and 단가 1500 give 4500. A CDec failure, such as non-numeric text, is
    ''' only printed and leaves 소계 unchanged.
    ''' </summary>
    Private Sub CalcGridRow(ByVal r As Integer)
        Try
            fGrid(r, "소계") = CDec(fGrid(r, "수량")) * CDec(fGrid(r, "단가"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Records the text on entry so the Validating handler can tell whether the user changed it.
    ''' </summary>
    Private Sub txtClientName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.Enter, txtClientNameMech.Enter, txtOrderNo.Enter, txtSlipMemo1.Enter
        StartEditValue = CType(sender, TextBox).Text.ToString
    End Sub
    ''' <summary>
    ''' Opens a lookup dialog only when txtClientName or txtClientNameMech differs from the text it
    ''' had on entry; the order number and memo boxes are wired to this handler but have no case, so
    ''' nothing happens for them.
    ''' </summary>
    Private Sub txtClientName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating, txtClientNameMech.Validating, txtOrderNo.Validating, txtSlipMemo1.Validating
        Select Case CType(sender, Control).Name.ToString
            Case "txtClientName"
                If StartEditValue = txtClientName.Text.Trim Then
                    Exit Sub
                End If
                ' Clearing the client name resets the whole slip through SlipInit, including grid
                ' lines and any loaded slip number.
                If txtClientName.Text.Trim = "" Then
                    SlipInit()
                    Exit Sub
                End If
                '거래처가 변경되면 창띄움...
                InitReciveValue()

                Try
                    ' The lookup dialog receives the typed text in SendValue1 and returns the code
                    ' in ReciveValue1 and the name in ReciveValue2.
                    SendValue1 = txtClientName.Text.Trim
                    fmSlipFindClientNorravia.ShowDialog()
                    ' A cancelled lookup restores the previous name. When no saved slip is loaded
                    ' the client code is also cleared, while a loaded slip keeps its code.
                    If ReciveValue1 = "" Then
                        txtClientName.Text = StartEditValue
                        If lblSlipCode.Text = "" Then
                            lblClientCode.Text = ""
                        End If
                    Else
                        txtClientName.Text = ReciveValue2
                        lblClientCode.Text = ReciveValue1
                    End If
                Catch ex As Exception
                End Try

            Case "txtClientNameMech"
                '출고처는 거래처와 같은 DB..
                If StartEditValue = txtClientNameMech.Text.Trim Then
                    Exit Sub
                End If
                If txtClientNameMech.Text.Trim = "" Then
                    SlipInit()
                    Exit Sub
                End If
                '거래처가 변경되면 창띄움...
                InitReciveValue()

                Try
                    SendValue1 = txtClientNameMech.Text.Trim
                    fmSlipFindClientMech.ShowDialog()
                    If ReciveValue1 = "" Then
                        txtClientNameMech.Text = ""
                        lblClientCodeMech.Text = ""
                    Else
                        txtClientNameMech.Text = ReciveValue2
                        lblClientCodeMech.Text = ReciveValue1
                    End If
                Catch ex As Exception
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Entry point used by other forms. formSendKey with formSendName starts a new slip for that
    ''' client, while formSendSlipNo with formSendSlipDate opens an existing slip and optionally
    ''' positions on a detail line by formSendSlipSubKey or else by formSendSlipGdsCode. The client
    ''' case wins when both are set.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As EventArgs)

        If formSendKey <> "" Then '거래처에서 왔으면,
            btnNew_Click(sender, e)
            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName
            ' txtClientName_Enter records the preset name when the box is focused, so moving on
            ' finds it unchanged and no lookup dialog opens.
            txtClientName.Focus()
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf formSendSlipNo <> "" Then
            'ClientKey = formSendKey, SlipDate = formSendSlipDate, SlipNo = formSendSlipNo, GdsCode = SlipSubNo
            '전표에서 왔으면,
            dtSlipDate.Value = CDate(formSendSlipDate)
            ' Setting the date above already reloads the day list through dtSlipDate_ValueChanged.
            ' FindRow searches the 전표번호 column from row 1 and yields -1 when the slip is absent,
            ' in which case fGridDayList_Click exits without loading.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("전표번호").Index, True, True, True)
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then

                ' A sub key takes precedence over an item code for choosing the detail row.
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            ElseIf formSendSlipGdsCode <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipGdsCode, 1, fGrid.Cols("품목코드").Index, True, True, True)
                fGrid.Focus()
            End If
        End If
        ' Every hand-over value is cleared so a later MenuCalled does not act on it again.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
        formSendSlipGdsCode = ""
    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: F3 new, F5 save, F6 load an order, F7 print, F8 move, F9 delete,
    ''' Ctrl+F11 options, F11 reload the selected day-list slip, Alt with arrows or Home changes the
    ''' date, and Alt+Add resizes the day list. A disabled button also blocks its shortcut.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3 : btnNew_Click(sender, e)
            Case Keys.F5
                If btnSave.Enabled = False Then Exit Sub
                Dim tmpOrderNoEndsChronic As Object = True
                btnSave_Click(sender, e)
                tmpOrderNoEndsChronic = False

            Case Keys.F6 : btnCallOrderSlip_Click(sender, e)
            Case Keys.F7
                If btnSlipPrint.Enabled = False Then Exit Sub
                btnSlipPrint_Click(sender, e)
            Case Keys.F8
                If btnSlipMove.Enabled = False Then Exit Sub
                btnSlipMove_Click(sender, e)
            Case Keys.F9
                If btnDelete.Enabled = False Then Exit Sub
                Dim tmpOrderNoEndsChronic As Object = True
                btnDelete_Click(sender, e)
                tmpOrderNoEndsChronic = False

            ' Keys.F11 And e.Control is F11 only when Control is held and 0 otherwise, so Ctrl+F11
            ' matches here and a plain F11 falls to the next case.
            Case Keys.F11 And e.Control
                '옵션버튼
                lblOption_DoubleClick(sender, e)
            Case Keys.F11
                Dim tmpFromDb As Object = False
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            ' F12 is left to the grid's own KeyDown handler, where it opens the price history.
            Case Keys.F12
                Exit Sub
            ' e.Alt And Keys.Left gives Keys.Left when Alt is held and 0 otherwise, so these date
            ' cases match only with Alt; the resulting date change reloads the day list through
            ' dtSlipDate_ValueChanged.
            Case e.Alt And Keys.Left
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
                gbDayList_DoubleClick(sender, e)
                fGridDayList.Focus()
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Shows the preview dialog, which takes its input from the SendValue* variables, then clears
    ''' SendValue1 through SendValueF so none of them reaches the next dialog.
    ''' </summary>
    Private Sub PrtSlip()
        fmPrtPreviewSlipNorravia.ShowDialog()
        SendValue1 = ""
        SendValue2 = ""
        SendValue3 = ""
        SendValue4 = ""
        SendValue5 = ""
        SendValue6 = ""
        SendValue7 = ""
        SendValue8 = ""
        SendValue9 = ""
        SendValueA = ""
        SendValueB = ""
        SendValueC = ""
        SendValueD = ""
        SendValueE = ""
        SendValueF = ""

    End Sub
    ''' <summary>
    ''' With no slip loaded, the preview still opens, but no date or number is set for it here.
    ''' </summary>
    Private Sub btnSlipPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipPrint.Click
        If Not lblSlipCode.Text = "" Then
            SendValue1 = dtSlipDate.Value.ToShortDateString
            SendValue2 = lblSlipCode.Text
        End If

        PrtSlip()

    End Sub
    ''' <summary>
    ''' Requires the ADD permission; starts an empty slip and puts the cursor on the client name.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If Not UserPermission.P_SLIP_매입_ADD Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", _
                            "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SlipInit()
        txtClientName.Focus()
    End Sub
    ''' <summary>
    ''' A blank lblSlipCode means a new slip and needs the ADD permission; otherwise the loaded slip
    ''' is updated and MOD is needed. After a successful save the change is logged, the day list
    ''' reloaded and the form cleared for the next slip.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Taking focus first ends any grid or text box edit, so fGrid_ValidateEdit and the
        ' Validating handlers run before InputDataOK reads the values.
        btnSave.Focus()
        If Not InputDataOK() Then Exit Sub
        If lblSlipCode.Text.Trim <> "" Then
            '업데이트쿼리
            If Not UserPermission.P_SLIP_매입_MOD Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", _
                                "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                Try
                    ' Logging sits in its own Try so a logging failure cannot interrupt the
                    ' completed save.
                    Add_Emp_His(Uid, "매입전표_수정", "buy", "전표번호 ( " & ReciveValue1 & " ) 수정 성공")
                Catch ex As Exception

                End Try
                ' ReloadDailyLIst loads the day's first slip and SlipInit then clears it, so the
                ' form ends blank and ready for a new entry.
                ReloadDailyLIst()
                SlipInit()
                txtClientName.Focus()
            End If
        Else
            '신규입력쿼리
            If Not UserPermission.P_SLIP_매입_ADD Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", _
                                "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If SaveSlip(EnumSaveType.TypeNewSave) Then
                Try
                    Add_Emp_His(Uid, "매입전표_추가", "buy", "전표번호 ( " & ReciveValue1 & " ) 추가 성공")
                Catch ex As Exception

                End Try
                ReloadDailyLIst()
                SlipInit()
                txtClientName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Needs the DEL permission, a loaded slip and a confirmation that defaults to Cancel before
    ''' DeleteSlip runs.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Not UserPermission.P_SLIP_매입_DEL Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", _
                            "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        btnDelete.Focus()
        If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbCrLf & vbCrLf & _
                            "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" & vbCrLf & vbCrLf & _
                            "주 의 : 삭제시 물품재고 및 미수금,미지급금의 변동있습니다!!!", _
                            "경고: 삭제 확인", MessageBoxButtons.OKCancel, _
                            MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If DeleteSlip() Then
                Try
                    Add_Emp_His(Uid, "매입전표_삭제", "buy", "전표번호 ( " & ReciveValue1 & " ) 삭제 성공")
                Catch ex As Exception

                End Try
                ' Unlike saving, the form is cleared before the day list reloads, so afterwards
                ' the first remaining slip of the day, if any, is shown.
                SlipInit()
                ReloadDailyLIst()
                txtClientName.Focus()
                MessageBox.Show("삭제가 성공하였습니다.", _
                                "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The first Exit click collapses an enlarged day list; only a click with the list at its
    ''' normal height disposes the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            Me.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' A row below 1 is the header or no selection.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If fGridDayList.Row < 1 Then Exit Sub

        ReloadSlipData(fGridDayList.Row)
    End Sub
    ''' <summary>
    ''' Every date change, whether from the picker, the date buttons or code, refills the day list
    ''' and reloads the slip on display.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub
    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub
    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        ' Now includes the time of day; ReloadDailyLIst strips it before querying.
        dtSlipDate.Value = Now()
    End Sub
    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub
    ''' <summary>
    ''' Any move within the day list clears the slip; it is reloaded only when both the old and the
    ''' new selection are valid, so a change from or to no selection leaves the form blank.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange

        Try
            SlipInit()

            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                ReloadSlipData(e.NewRange.r1)
                Dim tmpFromDb As Object = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub lblSlipCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSlipCode.TextChanged
    End Sub
    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)

    End Sub
    ''' <summary>
    ''' Resets the form to an empty new slip: header row plus one blank data row, empty header
    ''' fields and client codes, and zero totals. The blank lblSlipCode is what later makes
    ''' btnSave_Click insert instead of update.
    ''' </summary>
    Private Sub SlipInit()
        Dim tmpFromDb As Object = False
        ' A count of 1 drops every data row and keeps only the header row.
        fGrid.Rows.Count = 1
        fGrid.Rows.Add()
        lblSlipCode.Text = ""
        txtClientName.Text = ""
        lblClientCode.Text = ""
        txtClientNameMech.Text = ""
        lblClientCodeMech.Text = ""
        txtOrderNo.Text = ""
        txtSlipMemo1.Text = ""
        c1lblCurrentMiji.Value = 0

        c1lblSlipTotal.Value = 0
        c1lblSlipGrandTotal.Value = 0
        c1lblSlipTax.Value = 0

        txtClientName.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads the grid fonts and the three options from the registry, points the table adapter at
    ''' the shared connection string, and loads the list for the picker's date.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Font name and size come from the registry, defaulting to 굴림 and 9; both grids read the
        ' same keys.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9))

        ' Assigning Checked here also raises the CheckedChanged handlers, which write the same
        ' value back to the registry.
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMEIP", "0") = "1" Then
            chkAutoPrint.Checked = True
        Else
            chkAutoPrint.Checked = False
        End If
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMEIP", "0") = "1" Then
            chkPrintPreview.Checked = True
        Else
            chkPrintPreview.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_NORRAVIA_LASTUNITPRICE", "0") = "1" Then
            chkLastUnitPrice.Checked = True
        Else
            chkLastUnitPrice.Checked = False
        End If

        일구매리스트TableAdapter.ClearBeforeFill = True
        일구매리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ' ClearBeforeFill and the connection string are set just above, so this first fill
        ' replaces the list and uses the application's connection.
        ReloadDailyLIst()
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        ' This height is the normal size that gbDayList_DoubleClick and btnExit_Click return to.
        DayListHeight = gbDayList.Height

    End Sub
    ''' <summary>
    ''' Refills the day list for the picker's date and loads its first slip, or clears the form when
    ''' the day has none.
    ''' </summary>
    Private Sub ReloadDailyLIst()
        Try
            일구매리스트TableAdapter.Fill(Me.LightERPDataSet.일구매리스트, CDate(Format(dtSlipDate.Value(), "yyyy-MM-dd").ToString))
            ' Formatting the date as yyyy-MM-dd and converting back drops the time of day, so the
            ' fill above gets the date at midnight; the columns are then sized to the new data.
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            ' A count above 1 means at least one slip below the header row.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                '일일거래 리스트 없음...
                SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            ' Runs in Finally so the list is renumbered even when the fill failed.
            GridNumbering(fGridDayList)
        End Try


    End Sub
    ''' <summary>
    ''' Clears the form, then fills the header from the day-list row and the detail lines by that
    ''' row's 전표번호. Errors are only printed, leaving whatever was loaded before the failure.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        SlipInit()
        Try
            '헤더부분 채우기
            ReloadSlipHeader(RowNum)
            '상세부분 채우기
            ReloadSlipDetail(fGridDayList(RowNum, "전표번호"))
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
    ''' Copies the day-list row into the header controls, turning DBNull into empty strings; a
    ''' number in lblSlipCode is what makes a later save an update. An error leaves the remaining
    ''' fields as SlipInit left them.
    ''' </summary>
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList(RowNum, "전표번호")), "", fGridDayList(RowNum, "전표번호"))
            txtClientName.Text = IIf(IsDBNull(fGridDayList(RowNum, "업체명")), "", fGridDayList(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList(RowNum, "거래처코드")), "", fGridDayList(RowNum, "거래처코드"))
            txtSlipMemo1.Text = IIf(IsDBNull(fGridDayList(RowNum, "비고")), "", fGridDayList(RowNum, "비고"))

            txtClientNameMech.Text = IIf(IsDBNull(fGridDayList(RowNum, "출고처")), "", fGridDayList(RowNum, "출고처"))
            lblClientCodeMech.Text = IIf(IsDBNull(fGridDayList(RowNum, "출고처코드")), "", fGridDayList(RowNum, "출고처코드"))

            txtOrderNo.Text = IIf(IsDBNull(fGridDayList(RowNum, "주문전표번호")), "", fGridDayList(RowNum, "주문전표번호"))

            ReloadMisuMiju(fGridDayList(RowNum, "거래처코드"))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends the slip's detail lines to fGrid in subkey order, joining the item table for 품명 and
    ''' p/p and computing 소계 as 구입량 × 구입단가 in SQL. Single quotes in the slip number are doubled so
    ''' the literal stays valid.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim tmpQry As String
        tmpQry = "SELECT                                                         " & vbCrLf
        tmpQry = tmpQry & "	BUY_SUB.[subkey]                                     " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[Serial No] AS [전표번호]                   " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[품목코드]                                  " & vbCrLf
        tmpQry = tmpQry & "	,품목코드.품명                                       " & vbCrLf
        tmpQry = tmpQry & "	,품목코드.[p/p]                                      " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[구입량]    AS 수량                         " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[구입단가]  AS 단가                         " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[구입량] * BUY_SUB.[구입단가] as 소계       " & vbCrLf
        tmpQry = tmpQry & "	,BUY_SUB.[Remark]    as 비고                         " & vbCrLf
        tmpQry = tmpQry & "	FROM                                                 " & vbCrLf
        tmpQry = tmpQry & "	[buy-sub] AS BUY_SUB LEFT JOIN 품목코드              " & vbCrLf
        tmpQry = tmpQry & "	ON                                                   " & vbCrLf
        tmpQry = tmpQry & "	BUY_SUB.품목코드 = 품목코드.품목코드                 " & vbCrLf
        tmpQry = tmpQry & "	WHERE                                                " & vbCrLf
        tmpQry = tmpQry & "	BUY_SUB.[Serial No] = '" & Replace(SlipNo, "'", "''") & "'               " & vbCrLf
        tmpQry = tmpQry & "	ORDER BY                                             " & vbCrLf
        tmpQry = tmpQry & "	BUY_SUB.[subkey]                                     " & vbCrLf

        Debug.Print(tmpQry.ToString())
        Try
            ' Only a result of 1 reads rows. A result of 0 leaves the grid with the single blank
            ' row from SlipInit, and -1 or any other result reports a failed search.
            Select Case RunQrySelect(tmpQry, OleRdr)
                Case 0 : OleRdr.Close()
                Case 1
                    While (OleRdr.Read())
                        ' Each record fills the current last row, which is blank, and a new blank
                        ' row is added after it, so the grid always ends with one empty line for
                        ' input.
                        fGrid(fGrid.Rows.Count - 1, "subkey") = OleRdr("subkey")
                        fGrid(fGrid.Rows.Count - 1, "전표번호") = OleRdr("전표번호")
                        fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr("품목코드")
                        fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr("품명")
                        fGrid(fGrid.Rows.Count - 1, "p/p") = OleRdr("p/p")

                        fGrid(fGrid.Rows.Count - 1, "수량") = OleRdr("수량")
                        fGrid(fGrid.Rows.Count - 1, "단가") = OleRdr("단가")
                        fGrid(fGrid.Rows.Count - 1, "소계") = OleRdr("소계")
                        fGrid(fGrid.Rows.Count - 1, "비고") = OleRdr("비고")
                        fGrid.Rows.Add()
                    End While
                    GridNumbering(fGrid)
                    OleRdr.Close()
                Case -1 : OleRdr.Close()
                    MessageBox.Show("매입전표(구매) 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else : OleRdr.Close()
                    MessageBox.Show("매입전표(구매) 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("매입전표(구매) 검색이 실패하였습니다.", "검색 실패", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one T-SQL batch that allocates the next slip number for the picker's month, inserts
    ''' the header into [buy], inserts one [buy-sub] line per coded grid row, and finally selects
    ''' the new number, which RunQryInsert hands back in ReciveValue1. Any exception while building
    ''' returns an empty string.
    ''' </summary>
    Private Function MakeSqlNew() As String
        MakeSqlNew = ""
        Dim tmpResult As String = ""
        Try
            tmpResult = tmpResult & "-- 변수 선언 시작                                                                         " & vbCrLf
            tmpResult = tmpResult & "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                                                     " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_PRICE       DECIMAL(18,3)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_COUNT       INT                                                              " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)                                                    " & vbCrLf
            tmpResult = tmpResult & "-- 변수 선언 끝                                                                           " & vbCrLf
            tmpResult = tmpResult & "SELECT                                                                                    " & vbCrLf
            ' The number is the yyMM prefix followed by a four-digit sequence. With prefix 1234
            ' and a highest existing 12340041, '1234' + '0041' gives '12340041', and adding 1
            ' converts it to the integer 12340042, stored back as text. With no slip that month
            ' MAX is NULL, ISNULL supplies '0000' and the first number ends in 0001.
            tmpResult = tmpResult & "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbCrLf
            tmpResult = tmpResult & "FROM                                                                                      " & vbCrLf
            tmpResult = tmpResult & "(                                                                                        " & vbCrLf
            tmpResult = tmpResult & "	SELECT                                                                                  " & vbCrLf
            tmpResult = tmpResult & "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                         " & vbCrLf
            tmpResult = tmpResult & "	FROM                                                                                    " & vbCrLf
            tmpResult = tmpResult & "		(                                                                                   " & vbCrLf
            tmpResult = tmpResult & "		SELECT MAX([Serial No]) 최종전표번호                                                  " & vbCrLf
            tmpResult = tmpResult & "		FROM   [buy]                                                                       " & vbCrLf
            ' The range limits MAX to numbers carrying this month's prefix, from prefix0000 to
            ' prefix9999.
            tmpResult = tmpResult & "		WHERE  [Serial No] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            tmpResult = tmpResult & "		       AND                                                                                       " & vbCrLf
            tmpResult = tmpResult & "		       [Serial No] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            tmpResult = tmpResult & "		) AS A                                                                              " & vbCrLf
            tmpResult = tmpResult & ") AS B;                                                                                  " & vbCrLf
            tmpResult = tmpResult & "-- 새 전표 번호 만들기 끝...                                                             " & vbCrLf

            tmpResult = tmpResult & "INSERT INTO [buy]                                                                        " & vbCrLf
            tmpResult = tmpResult & "(                                                                                        " & vbCrLf
            tmpResult = tmpResult & "	 [Serial No]                                                                            " & vbCrLf
            tmpResult = tmpResult & "	,[구매일]                                                                               " & vbCrLf
            tmpResult = tmpResult & "	,[구입처code]                                                                           " & vbCrLf
            tmpResult = tmpResult & "	,[출고처]                                                                               " & vbCrLf
            tmpResult = tmpResult & "	,[주문번호]                                                                             " & vbCrLf
            tmpResult = tmpResult & "	,[비고]                                                                                 " & vbCrLf
            tmpResult = tmpResult & ")                                                                                        " & vbCrLf
            tmpResult = tmpResult & "    Values                                                                               " & vbCrLf
            tmpResult = tmpResult & "(                                                                                        " & vbCrLf
            tmpResult = tmpResult & "   @NEW_SLIP_NO                                                                          " & vbCrLf
            ' 구매일 is written as yyyy-MM-dd without a time; the text fields are trimmed and their
            ' single quotes doubled.
            tmpResult = tmpResult & ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'    -- 구매일                           " & vbCrLf
            tmpResult = tmpResult & ",'" & Replace(lblClientCode.Text.Trim, "'", "''") & "'                   -- 구입처                           " & vbCrLf
            tmpResult = tmpResult & ",'" & Replace(lblClientCodeMech.Text.Trim, "'", "''") & "'               -- 출고처                           " & vbCrLf
            tmpResult = tmpResult & ",'" & Replace(txtOrderNo.Text.Trim, "'", "''") & "'                      -- 주문번호                         " & vbCrLf
            tmpResult = tmpResult & ",'" & Replace(txtSlipMemo1.Text.Trim, "'", "''") & "'                    -- 전표 비고                        " & vbCrLf
            tmpResult = tmpResult & ");                                                                                       " & vbCrLf

            tmpResult = tmpResult & "    /* --================================================ */       " & vbCrLf

            ' Only rows with a 품목코드 are written; the trailing blank row and any other empty rows
            ' are skipped, as in InputDataOK.
            For r As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid(r, "품목코드")) Then
                    '전표 마지막줄 공백이면 패스...
                    Continue For
                End If
                tmpResult = tmpResult & "SET @GDS_CODE         =  '" & Replace("" & fGrid(r, "품목코드"), "'", "''") & "';  " & vbCrLf
                ' Blank 수량 or 단가 cells are written as 0; these values are appended as bare
                ' literals, while the code and remark are quoted.
                tmpResult = tmpResult & "SET @GDS_COUNT        =  " & IIf(IsNothing(fGrid(r, "수량")), 0, fGrid(r, "수량")) & ";        " & vbCrLf
                tmpResult = tmpResult & "SET @GDS_PRICE        =  " & IIf(IsNothing(fGrid(r, "단가")), 0, fGrid(r, "단가")) & ";        " & vbCrLf
                tmpResult = tmpResult & "SET @SUB_REMARKS      =  '" & Replace("" & fGrid(r, "비고"), "'", "''") & "';  " & vbCrLf

                tmpResult = tmpResult & "INSERT INTO [buy-sub]                                            " & vbCrLf
                tmpResult = tmpResult & "    (                                                          " & vbCrLf
                tmpResult = tmpResult & "     [Serial No]                                                 " & vbCrLf
                tmpResult = tmpResult & "    ,품목코드                                                      " & vbCrLf
                tmpResult = tmpResult & "    ,구입량                                                  " & vbCrLf
                tmpResult = tmpResult & "    ,구입단가                                                    " & vbCrLf
                tmpResult = tmpResult & "    ,Remark                                                  " & vbCrLf
                tmpResult = tmpResult & "    )                                                          " & vbCrLf
                tmpResult = tmpResult & "    VALUES                                                     " & vbCrLf
                tmpResult = tmpResult & "    (                                                          " & vbCrLf
                tmpResult = tmpResult & "        @NEW_SLIP_NO                                           " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_CODE                                              " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_COUNT                                             " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_PRICE                                             " & vbCrLf
                tmpResult = tmpResult & "     ,  @SUB_REMARKS                                           " & vbCrLf
                tmpResult = tmpResult & "    );                                                         " & vbCrLf

            Next

            ' The final SELECT returns the new slip number to the caller.
            tmpResult = tmpResult & "SELECT @NEW_SLIP_NO;                                                                           " & vbCrLf
            MakeSqlNew = tmpResult
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlNew = ""
        End Try

        Debug.Print(tmpResult)
    End Function
    ''' <summary>
    ''' Builds a batch that deletes the loaded slip: each [buy-sub] row with that number is deleted
    ''' one at a time through a cursor, then the [buy] header row goes, and the number is selected
    ''' at the end.
    ''' </summary>
    Private Function MakeSqlDelete() As String
        MakeSqlDelete = ""
        Dim tmpResult As String = ""
        Try
            tmpResult = tmpResult & "-- 변수 선언 시작                                                                         " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_PRICE       DECIMAL(18,3)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_COUNT       INT                                                              " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)                                                    " & vbCrLf

            tmpResult = tmpResult & "-- 변수 선언 끝                                                                           " & vbCrLf

            tmpResult = tmpResult & "SET @SlipNo =   '" & Replace(lblSlipCode.Text.Trim, "'", "''") & "'                                           " & vbCrLf

            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            tmpResult = tmpResult & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            tmpResult = tmpResult & "SELECT SD.[Serial No] , SD.subkey FROM [buy-sub] as sd                                    " & vbCrLf
            tmpResult = tmpResult & "WHERE  SD.[Serial No] = @SlipNo;                                                          " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf

            tmpResult = tmpResult & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            ' Each FETCH overwrites @SlipNo with the same number and @SlipSubNo with the next
            ' subkey, so every DELETE in the loop removes exactly one detail line.
            tmpResult = tmpResult & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            tmpResult = tmpResult & "BEGIN                                                                                     " & vbCrLf
            tmpResult = tmpResult & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            tmpResult = tmpResult & "    DELETE FROM [buy-sub]  WHERE [Serial No] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbCrLf
            tmpResult = tmpResult & "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            tmpResult = tmpResult & "END                                                                                       " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "CLOSE Cur;                                                                                " & vbCrLf
            tmpResult = tmpResult & "DEALLOCATE Cur;                                                                           " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf


            tmpResult = tmpResult & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf

            tmpResult = tmpResult & "-- 매입마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            ' The header is deleted last, after all of its detail rows are gone.
            tmpResult = tmpResult & "DELETE FROM [buy]  WHERE [Serial No] = @SlipNo                                            " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "PRINT @SlipNo + ' 매입 전표 삭제됨..'                                                     " & vbCrLf
            tmpResult = tmpResult & "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            tmpResult = tmpResult & "SELECT @SlipNo;                                                                           " & vbCrLf
            MakeSqlDelete = tmpResult
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlDelete = ""
        End Try

        Debug.Print(tmpResult)
    End Function
    ''' <summary>
    ''' Builds a batch that updates the loaded slip's header fields, removes all of its detail rows
    ''' with the same cursor loop as MakeSqlDelete, and inserts the grid's coded rows again. The
    ''' slip date (구매일) is not changed here; btnSlipMove_Click handles date moves.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        MakeSqlUpdate = ""
        Dim tmpResult As String = ""
        Try
            tmpResult = ""
            tmpResult = tmpResult & "-- 변수 선언 시작                                                                         " & vbCrLf
            tmpResult = tmpResult & "DECLARE @UPDATE_SLIP_NO     NVARCHAR(50)                                                  " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_PRICE       DECIMAL(18,3)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @GDS_COUNT       INT                                                              " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)                                                    " & vbCrLf
            tmpResult = tmpResult & "-- 변수 선언 끝                                                                           " & vbCrLf
            tmpResult = tmpResult & "SET @UPDATE_SLIP_NO = '" & Replace(lblSlipCode.Text.Trim, "'", "''") & "'                                     " & vbCrLf
            tmpResult = tmpResult & "-- 전표 번호 만들기 끝...                                                                 " & vbCrLf
            tmpResult = tmpResult & "UPDATE [buy]                                                                              " & vbCrLf
            tmpResult = tmpResult & "SET                                                                                       " & vbCrLf
            tmpResult = tmpResult & "	 [구입처code] ='" & Replace(lblClientCode.Text.Trim, "'", "''") & "'                   -- 구입처             " & vbCrLf
            tmpResult = tmpResult & "	,[출고처]     ='" & Replace(lblClientCodeMech.Text.Trim, "'", "''") & "'               -- 출고처             " & vbCrLf
            tmpResult = tmpResult & "	,[주문번호]   ='" & Replace(txtOrderNo.Text.Trim, "'", "''") & "'                      -- 주문번호           " & vbCrLf
            tmpResult = tmpResult & "	,[비고]       ='" & Replace(txtSlipMemo1.Text.Trim, "'", "''") & "'                    -- 전표 비고          " & vbCrLf
            tmpResult = tmpResult & "WHERE                                                                                     " & vbCrLf
            tmpResult = tmpResult & "    [Serial No]  = @UPDATE_SLIP_NO                                                        " & vbCrLf

            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            tmpResult = tmpResult & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            tmpResult = tmpResult & "-- 변수 선언 끝                                                                           " & vbCrLf

            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            ' Unlike the delete batch, the cursor filters on @UPDATE_SLIP_NO, which keeps the
            ' number set at the top of the batch.
            tmpResult = tmpResult & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            tmpResult = tmpResult & "SELECT SD.[Serial No] , SD.subkey FROM [buy-sub] as sd                                    " & vbCrLf
            tmpResult = tmpResult & "WHERE  SD.[Serial No] = @UPDATE_SLIP_NO;                                                  " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf

            tmpResult = tmpResult & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            tmpResult = tmpResult & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            tmpResult = tmpResult & "BEGIN                                                                                     " & vbCrLf
            tmpResult = tmpResult & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            tmpResult = tmpResult & "    DELETE FROM [buy-sub]  WHERE [Serial No] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbCrLf
            tmpResult = tmpResult & "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            tmpResult = tmpResult & "END                                                                                       " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "CLOSE Cur;                                                                                " & vbCrLf
            tmpResult = tmpResult & "DEALLOCATE Cur;                                                                           " & vbCrLf
            tmpResult = tmpResult & "-----------------------------------------------------------------------                   " & vbCrLf
            tmpResult = tmpResult & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            tmpResult = tmpResult & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf


            ' Every coded grid row is inserted afresh, so lines removed in the grid disappear and
            ' edited lines replace the old ones.
            For r As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid(r, "품목코드")) Then
                    '전표 마지막줄 공백이면 패스...
                    Continue For
                End If
                tmpResult = tmpResult & "SET @GDS_CODE         =  '" & Replace("" & fGrid(r, "품목코드"), "'", "''") & "';  " & vbCrLf
                tmpResult = tmpResult & "SET @GDS_COUNT        =  " & IIf(IsNothing(fGrid(r, "수량")), 0, fGrid(r, "수량")) & ";        " & vbCrLf
                tmpResult = tmpResult & "SET @GDS_PRICE        =  " & IIf(IsNothing(fGrid(r, "단가")), 0, fGrid(r, "단가")) & ";        " & vbCrLf
                tmpResult = tmpResult & "SET @SUB_REMARKS      =  '" & Replace("" & fGrid(r, "비고"), "'", "''") & "';  " & vbCrLf

                tmpResult = tmpResult & "INSERT INTO [buy-sub]                                      " & vbCrLf
                tmpResult = tmpResult & "    (                                                      " & vbCrLf
                tmpResult = tmpResult & "     [Serial No]                                           " & vbCrLf
                tmpResult = tmpResult & "    ,품목코드                                              " & vbCrLf
                tmpResult = tmpResult & "    ,구입량                                                " & vbCrLf
                tmpResult = tmpResult & "    ,구입단가                                              " & vbCrLf
                tmpResult = tmpResult & "    ,Remark                                                " & vbCrLf
                tmpResult = tmpResult & "    )                                                      " & vbCrLf
                tmpResult = tmpResult & "    VALUES                                                 " & vbCrLf
                tmpResult = tmpResult & "    (                                                      " & vbCrLf
                tmpResult = tmpResult & "        @UPDATE_SLIP_NO                                    " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_CODE                                          " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_COUNT                                         " & vbCrLf
                tmpResult = tmpResult & "     ,  @GDS_PRICE                                         " & vbCrLf
                tmpResult = tmpResult & "     ,  @SUB_REMARKS                                       " & vbCrLf
                tmpResult = tmpResult & "    );                                                     " & vbCrLf

            Next

            tmpResult = tmpResult & "SELECT @UPDATE_SLIP_NO;                                                                           " & vbCrLf
            MakeSqlUpdate = tmpResult
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlUpdate = ""
        End Try

        Debug.Print(tmpResult)
    End Function
    ''' <summary>
    ''' Entering the grid puts the cursor on a data row and no further left than the 품명 column,
    ''' never on the header or the columns before 품명.
    ''' </summary>
    Private Sub fGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Enter
        If fGrid.Row < 1 Then
            fGrid.Row = 1
        End If
        If fGrid.Col < fGrid.Cols("품명").Index Then fGrid.Col = fGrid.Cols("품명").Index

    End Sub
    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, txtClientNameMech.LostFocus, txtOrderNo.LostFocus, txtSlipMemo1.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub
    ''' <summary>
    ''' Loads lines from an order slip of the current client into the grid. fmFindOrderByClientNo
    ''' returns the order number in ReciveValue1 and the chosen line keys in ReciveValue2, then the
    ''' user picks append (Yes), replace (No) or cancel, with Cancel as the default.
    ''' </summary>
    Private Sub btnCallOrderSlip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCallOrderSlip.Click
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다." & vbCrLf & vbCrLf & _
                            "먼저 거래처를 선택하세요.", "거래처 선택 확인", _
                            MessageBoxButtons.OK)
            txtClientName.Focus()
            Exit Sub

        End If
        '거래처 코드로 미출고된 주문전표 리스트 가저와서 대화창에 그것만...
        InitReciveValue()
        InitSendValue()
        SendValue1 = lblClientCode.Text.Trim
        fmFindOrderByClientNo.ShowDialog()

        ' A blank order number means the dialog was cancelled.
        Select Case ReciveValue1
            Case Is = "" '취소
                Exit Sub
            Case Else
                Select Case MessageBox.Show("전표의 마지막줄에 추가 - (예)" & vbCrLf & vbCrLf & _
                                            "전표의 전체 입력값 지우고 새로 추가 - (아니오)" & vbCrLf & vbCrLf & _
                                            "불러오기 취소는 (취소) 버튼을 누르세요.", "추가 방법 확인", _
                                            MessageBoxButtons.YesNoCancel, _
                                            MessageBoxIcon.Question, _
                                             MessageBoxDefaultButton.Button3)
                    Case Windows.Forms.DialogResult.Yes
                        ' AddLoadOrderSlip returns the order number or an empty string, so
                        ' txtOrderNo is blanked when nothing could be loaded.
                        txtOrderNo.Text = AddLoadOrderSlip(ReciveValue1, ReciveValue2, SlipListAddType.AddLast)
                    Case Windows.Forms.DialogResult.No
                        txtOrderNo.Text = AddLoadOrderSlip(ReciveValue1, ReciveValue2, SlipListAddType.AddNew)
                    Case Windows.Forms.DialogResult.Cancel : Exit Sub
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Copies order lines into the grid and returns the order number, or "" when nothing was
    ''' loaded; the caller writes the result into txtOrderNo. An empty ReciveValue2 takes every line
    ''' of the order. Otherwise only lines whose subkey is one of its tab-separated keys are taken.
    ''' </summary>
    Private Function AddLoadOrderSlip(ByVal OrdSlipNo As String, ByVal OrdSlipSubKeys As String, ByVal LoadType As SlipListAddType) As String
        AddLoadOrderSlip = ""
        ' An empty order number returns "" without touching the grid.
        If OrdSlipNo = "" Then
            Exit Function
        End If
        Dim tmpRow As Integer
        Dim tmpQry As String = "SELECT                                                      " & vbCrLf
        tmpQry = tmpQry & "      [구매발주-sub].subkey                        " & vbCrLf
        tmpQry = tmpQry & "    , [구매발주-sub].주문번호                      " & vbCrLf
        tmpQry = tmpQry & "    , [구매발주-sub].code AS 품목코드              " & vbCrLf
        tmpQry = tmpQry & "    , 품목코드.품명                                " & vbCrLf
        tmpQry = tmpQry & "    , 품목코드.[p/p] as PP                         " & vbCrLf
        tmpQry = tmpQry & "    , [구매발주-sub].수량                          " & vbCrLf
        tmpQry = tmpQry & "    , [구매발주-sub].비고                          " & vbCrLf
        tmpQry = tmpQry & "    , ISNULL(구매발주.현장명,'') AS 현장명         " & vbCrLf
        tmpQry = tmpQry & "FROM                                               " & vbCrLf
        tmpQry = tmpQry & "    [구매발주-sub] LEFT OUTER JOIN 품목코드        " & vbCrLf
        tmpQry = tmpQry & "    ON [구매발주-sub].code = 품목코드.품목코드     " & vbCrLf
        tmpQry = tmpQry & "    LEFT JOIN 구매발주                             " & vbCrLf
        tmpQry = tmpQry & "    ON [구매발주-sub].주문번호 = 구매발주.주문번호 " & vbCrLf
        tmpQry = tmpQry & "WHERE                                              " & vbCrLf
        tmpQry = tmpQry & "    [구매발주-sub].주문번호 = '" & Replace(OrdSlipNo, "'", "''") & "'  " & vbCrLf
        tmpQry = tmpQry & "ORDER BY                                           " & vbCrLf
        tmpQry = tmpQry & "    [구매발주-sub].subkey                          " & vbCrLf

        Try
            Select Case RunQrySelect(tmpQry, OleRdr)
                ' A result of 0 returns "" and leaves the grid as it was.
                Case 0 : OleRdr.Close()
                    Exit Function
                Case 1
                    ' AddNew resets the grid to the header plus one blank row and clears user
                    ' data. AddLast adds a blank row only when the last row already has a 품목코드, so
                    ' loading starts in the first free line; tmpRow remembers that first loaded
                    ' row.
                    If LoadType = SlipListAddType.AddNew Then
                        fGrid.Rows.Count = 1
                        fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.UserData)
                        fGrid.Rows.Add()
                        tmpRow = 1
                    Else
                        If Not IsNothing(fGrid(fGrid.Rows.Count - 1, "품목코드")) Then fGrid.Rows.Add()
                        tmpRow = fGrid.Rows.Count - 1
                    End If
                    While (OleRdr.Read())

                        ' The filter reads the shared ReciveValue2, which the caller also passes
                        ' in as OrdSlipSubKeys.
                        If ReciveValue2 = "" Then
                            txtSiteMemo.Text = OleRdr("현장명")
                            fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr("품목코드")
                            fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr("품명")
                            fGrid(fGrid.Rows.Count - 1, "P/P") = OleRdr("PP")
                            fGrid(fGrid.Rows.Count - 1, "수량") = OleRdr("수량")
                            fGrid(fGrid.Rows.Count - 1, "비고") = OleRdr("비고")
                            CalcGridRow(fGrid.Rows.Count - 1)
                            fGrid.Rows.Add()

                        Else
                            ' A tab is appended to the key list and the subkey is searched with a
                            ' tab on each side, so keys match whole. With keys <tab>3<tab>17 the
                            ' searched text is <tab>3<tab>17<tab>: subkey 17 matches and subkey 7
                            ' does not. The list must therefore begin with a tab for its first key
                            ' to match.
                            If InStr(ReciveValue2 & vbTab, vbTab & OleRdr("subkey") & vbTab) Then
                                txtSiteMemo.Text = OleRdr("현장명")
                                fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr("품목코드")
                                fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr("품명")
                                fGrid(fGrid.Rows.Count - 1, "P/P") = OleRdr("PP")
                                fGrid(fGrid.Rows.Count - 1, "수량") = OleRdr("수량")
                                fGrid(fGrid.Rows.Count - 1, "비고") = OleRdr("비고")
                                CalcGridRow(fGrid.Rows.Count - 1)
                                fGrid.Rows.Add()
                            End If
                        End If
                    End While
                    ' Numbering, closing the reader and positioning the cursor run once, after
                    ' every record has been read.
                    GridNumbering(fGrid)
                    OleRdr.Close()
                    ' The cursor lands on 단가 of the first loaded line, since order lines bring no
                    ' price.
                    fGrid.Row = tmpRow
                    fGrid.Col = fGrid.Cols("단가").Index
                    fGrid.AutoSizeCol(fGrid.Cols("비고").Index)
                    fGrid.Focus()
                    AddLoadOrderSlip = OrdSlipNo
                Case -1 : OleRdr.Close()
                    Exit Function
                Case Else : OleRdr.Close()
                    Exit Function
            End Select
        Catch ex As Exception
            Debug.Print(ex.Message)
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Moves the loaded slip to another date through fmMoveSlipDate, which receives the slip type,
    ''' number and date in formSend* and returns the new date in ReciveValue1, a blank value meaning
    ''' cancelled or failed. The MOD permission is required.
    ''' </summary>
    Private Sub btnSlipMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipMove.Click
        If Not UserPermission.P_SLIP_매입_MOD Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", _
                            "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        btnSlipMove.Focus()
        If lblSlipCode.Text = "" Then
            MessageBox.Show("이동할 전표가 지정되지 않았습니다." & vbCrLf & _
                            "이동할 전표를 먼저 선택하세요.", "전표이동 안내", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' formSendSlipNo keeps the moved slip's number after the dialog closes, and the Yes
            ' branch below logs it from there.
            formSendSlipType = enumSlipTypeCode.SLIP_TYPE_NORRAVIA
            formSendSlipNo = lblSlipCode.Text
            formSendSlipDate = dtSlipDate.Value.ToShortDateString
            fmMoveSlipDate.ShowDialog()
            If ReciveValue1 = "" Then
                '취소나 에러...
            Else
                Select Case MessageBox.Show("전표이동이 성공하였습니다." & vbCrLf & _
                                            "변경된 날짜로 이동하시겠습니까?", "날짜 이동 확인", _
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                            MessageBoxDefaultButton.Button2)
                    Case Windows.Forms.DialogResult.Yes
                        ' Setting the date reloads the form through dtSlipDate_ValueChanged, so
                        ' the log takes the number from formSendSlipNo rather than lblSlipCode.
                        dtSlipDate.Value = ReciveValue1
                        Try
                            Add_Emp_His(Uid, "매입전표_날짜이동", "buy", "전표번호 ( " & formSendSlipNo & " ) 날짜이동 성공")
                        Catch ex As Exception

                        End Try
                    ' Staying on the current date refreshes the day list and clears the form.
                    Case Else
                        Try
                            Add_Emp_His(Uid, "매입전표_날짜이동", "buy", "전표번호 ( " & lblSlipCode.Text & " ) 날짜이동 성공")
                        Catch ex As Exception

                        End Try
                        ReloadDailyLIst()
                        SlipInit()
                        txtClientName.Focus()
                        Exit Sub
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends the site name in angle brackets and cuts the memo to its MaxLength: with MaxLength
    ''' 10, memo abcdef and site XYZ, abcdef&lt;XYZ&gt; has 11 characters and becomes abcdef&lt;XYZ.
    ''' </summary>
    Private Sub lblSiteMemoMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSiteMemoMove.Click
        txtSlipMemo1.Text = txtSlipMemo1.Text & "<" & txtSiteMemo.Text.Trim & ">"

        txtSlipMemo1.Text = Microsoft.VisualBasic.Left(txtSlipMemo1.Text, txtSlipMemo1.MaxLength)
    End Sub
    ''' <summary>
    ''' Skips locked columns in the direction the cursor moved: rightward past columns with
    ''' AllowEditing off, leftward past columns that are locked or hidden. Each reassignment of Col
    ''' is itself a column change, so a run of such columns is passed one column at a time.
    ''' </summary>
    Private Sub fGrid_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        If (e.NewRange.c1 > e.OldRange.c1) Then

            If (fGrid.Cols(e.NewRange.c1).AllowEditing = False) Then
                fGrid.Col = e.NewRange.c1 + 1
            End If
            'Right

        ElseIf (e.NewRange.c1 < e.OldRange.c1) Then

            If (fGrid.Cols(e.NewRange.c1).AllowEditing = False) Or _
                (fGrid.Cols(e.NewRange.c1).Visible = False) Then
                fGrid.Col = e.NewRange.c1 - 1
            End If
            'Left
        End If
    End Sub
    ''' <summary>
    ''' Toggles the day list between 70% of the form height, e.g. 420 for a 600-pixel form, and the
    ''' height saved at load.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig = False Then
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub
    ''' <summary>
    ''' Every cell entered switches the input method to Hangul, so names can be typed in Korean
    ''' without toggling.
    ''' </summary>
    Private Sub fGrid_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        If fGrid.ImeMode <> System.Windows.Forms.ImeMode.Hangul Then
            fGrid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        End If
    End Sub
    ''' <summary>
    ''' Each option box stores its state as "1" or "0" under its own registry value;
    ''' fmSlipBuyOrder_Load restores them on the next start, and SaveSlip reads the auto-print value
    ''' directly at save time.
    ''' </summary>
    Private Sub chkAutoPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        If chkAutoPrint.Checked Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMEIP", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMEIP", "0")
        End If
    End Sub
    ''' <summary>
    ''' Stored the same way as the auto-print option and restored at load.
    ''' </summary>
    Private Sub chkPrintPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintPreview.CheckedChanged
        If chkPrintPreview.Checked Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMEIP", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMEIP", "0")
        End If
    End Sub
    ''' <summary>
    ''' fGrid_ValidateEdit consults the check box itself, not the registry; the registry value only
    ''' restores the box at load.
    ''' </summary>
    Private Sub chkLastUnitPrice_CheckedChanged(sender As Object, e As EventArgs) Handles chkLastUnitPrice.CheckedChanged
        If chkLastUnitPrice.Checked Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_NORRAVIA_LASTUNITPRICE", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_NORRAVIA_LASTUNITPRICE", "0")
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking the label, or pressing Ctrl+F11, shows or hides the option panel, focusing
    ''' the auto-print box when it is shown.
    ''' </summary>
    Private Sub lblOption_DoubleClick(sender As Object, e As EventArgs) Handles lblOption.DoubleClick
        If pnlOption.Visible = False Then
            pnlOption.Visible = True
            chkAutoPrint.Focus()
        Else
            pnlOption.Visible = False
        End If
    End Sub
End Class
