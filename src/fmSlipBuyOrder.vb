''' <summary>
''' Edits purchase-order slips: a day list (fGridDayList) shows the slips for the date in
''' dtSlipDate, header controls hold the client and delivery fields, and the detail grid fGrid holds
''' item code, quantity and remarks per row. Choosing a list row clears the form with SlipInit,
''' fills the header from that list row and loads the detail rows with a SELECT. Saving runs
''' InputDataOK, then picks an update or an insert depending on whether lblSlipCode is filled,
''' builds one T-SQL batch string and hands it to RunQryInsert; on success the list is refetched and
''' the form reset. StartEditValue is shared by several editors so a failed lookup can restore the
''' earlier text, and lookups exchange data with dialogs through the shared SendValue and
''' ReciveValue variables. Print options are stored in the registry and read back at load and save
''' time.
''' </summary>
Public Class fmSlipBuyOrder
    Dim tmpGdsKey As String = ""
    ''' <summary>
    ''' Holds the value a text box, date picker or grid cell had when editing began. ValidateEdit
    ''' and txtClientName_Validating use it to restore text after a failed lookup or to skip work
    ''' when nothing changed. Because every editor writes here, it only reflects the control that
    ''' was entered last.
    ''' </summary>
    Dim StartEditValue As String = ""
    ''' <summary>
    ''' True while the day list group box is enlarged. gbDayList_DoubleClick toggles it, and
    ''' btnExit_Click uses it to shrink the box back before it will close the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' Normal height of gbDayList, recorded at load after the list is filled, and used to restore
    ''' the box after it has been enlarged.
    ''' </summary>
    Dim DayListHeight As Integer

    ''' <summary>
    ''' Checks the form before a save and returns True only when a client is chosen, at least one
    ''' grid row has an item code, and every row with an item code has a nonzero quantity. The first
    ''' failing check shows its message and returns False. It also trims three header boxes in
    ''' place, so the SQL builders that run afterwards read trimmed text.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim RowIndex As Integer
        Dim Row1 As Integer
        Dim Col1 As Integer
        Dim iRow As Integer
        Dim jRow As Integer
        Dim flag As Boolean = True
        Dim IsSaveOK As Boolean = False
        Dim empty_grid As Boolean = False

        ' Starts as False, so every early Exit Function reports a failed check to btnSave_Click.
        InputDataOK = False
        ' The trimmed values are written back to the controls, not only compared.
        lblClientCode.Text = Trim(lblClientCode.Text)
        txtSiteName.Text = Trim(txtSiteName.Text)
        txtLogisName.Text = Trim(txtLogisName.Text)

        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처가 선택되지 않았습니다.")
            txtClientName.Focus()
            Exit Function
        End If

        ' Row 0 is the fixed header, so Rows.Count = 2 means the header plus a single row, the
        ' state SlipInit leaves. If that row has no item code, nothing can be saved. An exception
        ' here is swallowed, and the row loop below repeats the same check.
        Try
            If fGrid.Rows.Count = 2 And IsNothing(fGrid.Item(1, "품목코드")) Then
                flag = False
                MessageBox.Show("거래내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

        Catch ex As Exception

        End Try

        ' Walks every data row from 1. Rows without an item code are skipped, such as the trailing
        ' blank row that ReloadSlipDetail and the Enter key append.
        For RowIndex = 1 To fGrid.Rows.Count - 1
            If IsNothing(fGrid.Item(RowIndex, "품목코드")) Then
                Continue For
            Else
                ' A row that has an item code and a quantity of 0 stops the save. Example: rows
                ' (A, 5) and (B, 0) pass A and then fail on B.
                If fGrid.Item(RowIndex, "수량") = 0 Then
                    flag = False
                    MessageBox.Show("수량이 지정되지 않았습니다." & vbCrLf & vbCrLf & "품목 수량 지정없이 전표를 발행 하실 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                ' Set once any row with an item code passes, so here True means the grid has at
                ' least one real item.
                empty_grid = True

            End If
        Next

        ' Covers grids that have more than two rows but no item codes anywhere, for example three
        ' blank rows, which the Rows.Count = 2 test above does not catch.
        If Not empty_grid Then
            MessageBox.Show("거래내역이 없습니다. 최소 한개 이상의 품목을 선택하세요." & vbCrLf & vbCrLf & "품목을 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        InputDataOK = True
    End Function
    ''' <summary>
    ''' Runs the delete batch from MakeSqlDelete for the slip in lblSlipCode. It returns True only
    ''' when RunQryInsert returns 0. A return of -1 gives False with no message, any other value
    ''' shows a generic error, and an exception shows its message. btnDelete_Click shows its own
    ''' failure notice whenever this returns False.
    ''' </summary>
    Private Function DeleteSlip() As Boolean
        Dim strSql As String = ""
        Dim ReturnValue As Integer
        DeleteSlip = False
        ' MakeSqlDelete reads lblSlipCode, so this must run before anything calls SlipInit and
        ' clears that label.
        strSql = MakeSqlDelete()
        Debug.Print(strSql)
        Try
            ReturnValue = RunQryInsert(strSql)
            Select Case ReturnValue
                Case 0
                    DeleteSlip = True
                Case -1
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Builds the insert or update batch depending on st, runs it through RunQryInsert, and returns
    ''' True only on return code 0. For updates, the user confirms after the SQL is built and before
    ''' it runs. After a successful new save, the order form can be printed automatically depending
    ''' on a registry flag.
    ''' </summary>
    Private Function SaveSlip(ByVal st As EnumSaveType) As Boolean
        Dim strSql As String = ""
        Dim ReturnValue As Integer
        Dim i As Integer = 1

        SaveSlip = False

        ' Any other st leaves strSql empty.
        Select Case st
            Case EnumSaveType.TypeNewSave
                strSql = MakeSqlNew()
            Case EnumSaveType.TypeUpdateSave
                strSql = MakeSqlUpdate()
            Case Else
        End Select

        Debug.Print(strSql)

        ' The confirmation defaults to Cancel (Button2). Cancelling returns False, so
        ' btnSave_Click keeps the form as it is instead of reloading.
        If st = EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 전표를 수정 저장하시겠습니까?" & vbCrLf & vbCrLf & _
                               "수정사항은 복구되지 않습니다.", _
                               "업데이트 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Function
            End If
        End If


        Try
            ' The result codes follow the same rule as DeleteSlip: 0 is success, -1 is silent
            ' failure, anything else shows a generic error.
            ReturnValue = RunQryInsert(strSql)
            Select Case ReturnValue
                Case 0
                    SaveSlip = True
                    Debug.Print(ReciveValue1)
                    If st = EnumSaveType.TypeNewSave Then
                        ' The auto-print flag is read from the registry, not from chkAutoPrint;
                        ' the checkbox handler writes the same key whenever it changes. Exit Try
                        ' skips printing, but SaveSlip has already been set to True, so the save
                        ' still counts as successful.
                        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTBUYORDER", "0") = "0" Then Exit Try
                        ' The shared PrintPreviewType is set from the checkbox right before
                        ' PrtReport, so preview follows the current checkbox state.
                        PrintPreviewType = Me.chkPrintPreview.Checked
                        ' ReciveValue1 is passed as the slip number to print. The batch from
                        ' MakeSqlNew ends by selecting the newly made slip number. The user is
                        ' asked for a one-off footer note on every print.
                        PrtReport("발주서양식", ReciveValue1, "", Unm, UTel, UTelExt, InputBox("발주서 하단에 표시할 일회성 비고를 입력하세요.", "발주서하단 일회성 비고값", ""))
                    End If
                Case -1
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Any cell change made while no client is chosen sends focus to the client box and shows an
    ''' error instead of recalculating the row. Otherwise it calls CalcGridRow for the changed row
    ''' and swallows any exception.
    ''' </summary>
    Private Sub fGrid_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.CellChanged
        If Me.lblClientCode.Text.Trim = "" Then
            txtClientName.Focus()
            System.Windows.Forms.MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            CalcGridRow(e.Row)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub fGrid_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.StartEdit
        ' Records the cell's value before the edit, so that ValidateEdit can put it back when the
        ' item lookup finds nothing.
        StartEditValue = fGrid.GetData(e.Row, e.Col)
        ' The Try keeps an empty (null) cell value from stopping the handler at the ToString call.
        Try
            Debug.Print(StartEditValue.ToString)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes Enter act like Tab across the header fields. e.Handled suppresses the key's own
    ''' effect, and SelectNextControl moves to the next control in tab order, wrapping at the end.
    ''' </summary>
    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress, txtSiteName.KeyPress, txtLogisName.KeyPress, _
        dtReleaseDate.KeyPress, dtSlipDate.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ' The match is on the control's Name string, so renaming txtLogisName silently turns
            ' off the grid column jump. Leaving the last header box puts the grid's current column
            ' on 품명, ready for item entry.
            If DirectCast(sender, Control).Name = "txtLogisName" Then
                fGrid.Col = fGrid.Cols("품명").Index
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles keys while the grid is not in edit mode: Enter moves through cells, Delete removes
    ''' rows, and Ctrl+C or Ctrl+V copy an item code or paste one into the name editor.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim RowNum As Integer = 0
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                Try
                    ' Moving past the last column raises IndexOutOfRangeException; the Catch below
                    ' relies on that to wrap to the next row.
                    fGrid.Col = fGrid.Col + 1
                Catch ex As IndexOutOfRangeException
                    ' A row with no item code is not left by Enter; the cursor goes back to 품명 on
                    ' the same row so an item can be chosen first.
                    If IsNothing(fGrid.Item(fGrid.Row, "품목코드")) Then
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        Try
                            ' Moving below the last row also throws. In that case a new row is
                            ' appended, selected and numbered, so Enter on the last cell of a
                            ' filled last row always opens a fresh row.
                            fGrid.Row = fGrid.Row + 1
                        Catch ex2 As IndexOutOfRangeException
                            fGrid.Rows.Add()
                            fGrid.Row = fGrid.Rows.Count - 1
                            GridNumbering(fGrid)
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If

                Catch ex As Exception

                End Try

            ' Asks first, with Cancel as the default. When r1 = r2 only the current row is
            ' removed; otherwise r2 - (r1 - 1) rows starting at r1 are removed. Example: r1 = 3,
            ' r2 = 5 removes 5 - 2 = 3 rows (3, 4 and 5).
            Case Keys.Delete
                If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' Puts back the header plus one blank row if every data row was deleted, so
                    ' the grid always has a row to type into.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If
                    GridNumbering(fGrid)
                    e.Handled = True
                    fGrid.Col = fGrid.Cols("품명").Index

                End If
            ' e.Control is a Boolean; with Ctrl held it converts to -1, so Keys.C And -1 equals
            ' Keys.C. Without Ctrl it converts to 0, and this case never matches a plain C. The
            ' item code of the current row is copied, and row 0 (the header) is ignored.
            Case Keys.C And e.Control
                If fGrid.Row < 1 Then Exit Sub
                ClipboardSet(fGrid.Item(fGrid.Row, "품목코드"))
            ' Ctrl+V opens the editor on 품명 with the clipboard text, and the END key moves the
            ' caret to the end. Committing the edit then runs the item lookup in ValidateEdit.
            Case Keys.V And e.Control
                If fGrid.Row < 1 Then Exit Sub
                fGrid.Col = fGrid.Cols("품명").Index
                fGrid.StartEditing()
                fGrid.Editor.Text = ClipboardGet()
                SendKeys.Send("{END}")
            ' Any other key turns editing back on for the grid.
            Case Else
                fGrid.AllowEditing = True
        End Select
    End Sub


    ''' <summary>
    ''' Handles Enter while a cell editor is open, but only on the last column. On the last row it
    ''' appends a row, numbers it and moves to 품명. On an earlier row it moves to 품명 of the next row.
    ''' TopRow scrolls so the new current row sits at the top. In other columns the grid's own
    ''' behaviour applies.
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
                    fGrid.Row = fGrid.Row + 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                Else
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Rejects any edit while no client is chosen. For the 품명 column it runs an item lookup on the
    ''' typed text: a miss restores the text from before the edit and cancels, and a hit resets the
    ''' row, then stores the code and the looked-up name.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        If Me.lblClientCode.Text.Trim = "" Then
            System.Windows.Forms.MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            ' Clearing the editor together with e.Cancel discards what was typed.
            fGrid.Editor.Text = ""
            txtClientName.Focus()
            Exit Sub
        Else


            Select Case e.Col
                Case Is = fGrid.Cols("품명").Index
                    ' Clears the shared result variables first, so a value left over from an
                    ' earlier lookup is not taken as a hit.
                    InitReciveValue()
                    mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, "")
                    ' An empty ReciveValue1 means no item was chosen, and the cell goes back to
                    ' its pre-edit value.
                    If ReciveValue1 = "" Then
                        fGrid.Editor.Text = StartEditValue
                        e.Cancel = True
                    Else
                        ' The row is reset before the code is written, so the reset cannot wipe
                        ' out the new code. e.Row and fGrid.Row both point at the cell being
                        ' edited.
                        InitSlipGridRow(fGrid, e.Row)
                        fGrid.Item(fGrid.Row, "품목코드") = ReciveValue1
                        ' Replacing the editor text makes the committed 품명 value the looked-up
                        ' name rather than what was typed.
                        fGrid.Editor.Text = Trim(ReciveValue2)
                    End If
            End Select
        End If

    End Sub
    Private Sub CalcGridRow(ByVal r As Integer)
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Records the box's text on entry, so txtClientName_Validating can tell whether the client
    ''' name actually changed.
    ''' </summary>
    Private Sub txtClientName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.Enter, txtSiteName.Enter, txtLogisName.Enter
        StartEditValue = DirectCast(sender, System.Windows.Forms.TextBox).Text.ToString
    End Sub

    ''' <summary>
    ''' Only the client name box does any work. An unchanged name does nothing, a cleared name
    ''' resets the whole form, and any other text opens the client search dialog seeded with that
    ''' text.
    ''' </summary>
    Private Sub txtClientName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating, txtSiteName.Validating, txtLogisName.Validating
        Dim s As String = ""
        s = DirectCast(sender, System.Windows.Forms.TextBox).Name.ToString
        Select Case s
            Case Is = "txtClientName"
                ' Compares against trimmed text, so adding or removing only spaces does not reopen
                ' the search.
                If StartEditValue = txtClientName.Text.Trim Then Exit Sub
                If txtClientName.Text.Trim = "" Then
                    ' Emptying the client name discards the loaded slip, its details and all
                    ' header fields through SlipInit.
                    SlipInit()
                    Exit Sub
                End If
                InitReciveValue()

                Try
                    SendValue1 = txtClientName.Text.Trim
                    My.Forms.fmSlipFindClientNorravia.ShowDialog()
                    ' No client chosen: the old name comes back. On a new slip (no slip code) the
                    ' client code is also cleared, so InputDataOK blocks saving. A loaded slip
                    ' keeps its existing client code.
                    If ReciveValue1 = "" Then
                        txtClientName.Text = StartEditValue
                        If lblSlipCode.Text = "" Then
                            lblClientCode.Text = ""
                        End If
                    Else
                        ' The dialog returns code, name, contact, phone and fax in ReciveValue1,
                        ' 2, 6, 7 and 8.
                        txtClientName.Text = ReciveValue2
                        lblClientCode.Text = ReciveValue1
                        lblClientEmp.Text = ReciveValue6
                        lblTel.Text = ReciveValue7
                        lblFax.Text = ReciveValue8
                    End If

                Catch ex As Exception

                End Try
            Case Is = "txtSiteName"
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Entry point that other forms call after setting the shared formSend variables. A client key
    ''' starts a new slip for that client. A slip number moves to its date, selects it in the day
    ''' list and loads it, and can also select a detail row by subkey. All handoff variables are
    ''' cleared at the end so a later call does not repeat the jump.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As EventArgs)
        If formSendKey <> "" Then
            ' btnNew_Click runs first because its SlipInit would erase the client values set just
            ' after it.
            btnNew_Click(sender, e)
            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName
            txtClientName.Focus()
            ' Moving on from the client name skips past the client box to the next field.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf formSendSlipNo <> "" Then
            ' Changing the date fires dtSlipDate_ValueChanged, which refetches the day list, so
            ' the slip's row exists before FindRow searches for it.
            dtSlipDate.Value = CDate(formSendSlipDate)
            ' Searches the 주문번호 column from row 1. If the search leaves Row below 1,
            ' fGridDayList_Click returns without loading anything.
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("주문번호").Index, True, True, True)
            fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                ' Looks up the detail row by its subkey column after the click handler has
                ' reloaded the detail grid.
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            End If
            '그리드 아이템 찾아서 포커스 이동하기...
        Else

        End If
        ' Cleared on every call, including when neither key was set.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
    End Sub

    Private Sub btnCloseOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseOption.Click
        pnlOption.Visible = False
    End Sub

    ''' <summary>
    ''' Double-clicking the label toggles the options panel and puts focus on its first checkbox.
    ''' </summary>
    Private Sub lblOption_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOption.DoubleClick
        If Me.pnlOption.Visible = False Then
            pnlOption.Visible = True
            chkAutoPrint.Focus()
        Else
            pnlOption.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the auto-print choice at once; SaveSlip reads this key after each new save.
    ''' </summary>
    Private Sub chkAutoPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        If chkAutoPrint.Checked = True Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTBUYORDER", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTBUYORDER", "0")
        End If
    End Sub

    ''' <summary>
    ''' Stores the preview choice for the next load. SaveSlip and btnSlipPrint_Click read the
    ''' checkbox itself, not the registry key.
    ''' </summary>
    Private Sub chkPrintPreview_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintPreview.CheckedChanged
        If chkPrintPreview.Checked = True Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWBUYORDER", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWBUYORDER", "0")
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the whole form. They reach this handler from child controls only when
    ''' the form's KeyPreview is on. F5, F7 and F9 check the matching button's Enabled state first,
    ''' so a disabled button also blocks its shortcut. Alt with arrows, Home or + changes the list
    ''' date or the list size.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                btnNew_Click(sender, e)
            Case Keys.F5
                If btnSave.Enabled = False Then Exit Sub
                Dim saveit As Boolean = True
                btnSave_Click(sender, e)
                saveit = False
            Case Keys.F7 '인쇄...
                If btnSlipPrint.Enabled = False Then Exit Sub
                btnSlipPrint_Click(sender, e)
            Case Keys.F8
                lblVisibleReleaseDate_Click(sender, e)
            Case Keys.F9
                If btnDelete.Enabled = False Then Exit Sub
                Dim deleteit As Boolean = True
                btnDelete_Click(sender, e)
                deleteit = False
            ' As with Ctrl+C, Keys.F11 And e.Control equals F11 only while Ctrl is held (True
            ' becomes -1) and 0 otherwise. Ctrl+F11 therefore toggles the options panel, and plain
            ' F11 falls through to the next case.
            Case Keys.F11 And e.Control
                lblOption_DoubleClick(sender, e)
            Case Keys.F11

                Dim getChangeFocus As Boolean = False

                ' Plain F11 focuses the day list and reloads the slip in its current row.
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            Case Keys.F12
                ' 아무것도 안함...
            Case Keys.Left And e.Alt
                ' Marking the Alt combinations handled stops the grid or the menu from also acting
                ' on them. Focus goes to the list before the date changes, so the list that gets
                ' refetched has focus.
                e.Handled = True
                fGridDayList.Focus()
                btnPrevDay_Click(sender, e)
            Case Keys.Right And e.Alt
                e.Handled = True
                fGridDayList.Focus()
                btnNextDay_Click(sender, e)
            Case Keys.Up And e.Alt
                e.Handled = True
                fGridDayList.Focus()
                btnPrevMonth_Click(sender, e)
            Case Keys.Down And e.Alt
                e.Handled = True
                fGridDayList.Focus()
                btnNextMonth_Click(sender, e)
            Case Keys.Home And e.Alt
                e.Handled = True
                fGridDayList.Focus()
                btnToDay_Click(sender, e)
            Case Keys.Add And e.Alt
                e.Handled = True
                gbDayList_DoubleClick(sender, e)
                fGridDayList.Focus()


            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Prints the slip that is currently loaded. It needs the report print permission and a slip
    ''' number, puts the date and number in SendValue1 and SendValue2, and asks for a one-off footer
    ''' note each time.
    ''' </summary>
    Private Sub btnSlipPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If lblSlipCode.Text <> "" Then
            SendValue1 = dtSlipDate.Value.ToShortDateString
            SendValue2 = lblSlipCode.Text
        Else
            MessageBox.Show("인쇄할 전표를 먼저 선택하세요...", "전표선택오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Takes the preview choice from the checkbox at the moment of printing.
        PrintPreviewType = Me.chkPrintPreview.Checked
        PrtReport("발주서양식", SendValue2, "", Unm, UTel, UTelExt, InputBox("발주서 하단에 표시할 일회성 비고를 입력하세요.", "발주서하단 일회성 비고값", ""))

    End Sub

    ''' <summary>
    ''' Starts a blank slip after checking add permission. Nothing unsaved is kept or asked about.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_구매발주_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            SlipInit()
            txtClientName.Focus()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' 전표 저장 메뉴 클릭...
        ' Moving focus to the button lets the control being left run its Validating handler before
        ' the input is checked and the SQL is built.
        btnSave.Focus()
        ' Saving stops here if any check fails; InputDataOK has already shown the reason.
        If Not InputDataOK() Then Exit Sub

        ' A filled slip code means a slip loaded from the list, so the save is an update and needs
        ' modify permission. An empty code means a new slip, which needs add permission.
        If lblSlipCode.Text.Trim <> "" Then
            ' 수정 SQL 실행
            If UserPermission.P_SLIP_구매발주_MOD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If SaveSlip(EnumSaveType.TypeUpdateSave) Then
                    ' The list is refetched before SlipInit. ReloadDailyLIst loads the first list
                    ' row, and SlipInit then clears it again, so after saving the form is blank
                    ' and ready for the next slip.
                    ReloadDailyLIst()
                    SlipInit()
                    txtClientName.Focus()
                End If
            End If
        Else
            ' 입력 SQL 실행
            If UserPermission.P_SLIP_구매발주_ADD = False Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If SaveSlip(EnumSaveType.TypeNewSave) Then
                    ReloadDailyLIst()
                    SlipInit()
                    txtClientName.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the loaded slip after checking permission, confirming that a slip is loaded and
    ''' getting confirmation with Cancel as the default.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If UserPermission.P_SLIP_구매발주_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Moves focus off the current editor before the confirmation dialog appears.
        btnDelete.Focus()
        If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbCrLf & vbCrLf & "주 의 : 삭제 후에는 복구 되지 않습니다.!!!", "경고: 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If DeleteSlip() Then
                ' Here SlipInit runs before ReloadDailyLIst, the reverse of the save path. After a
                ' delete, the form therefore shows the first remaining slip of the day, or stays
                ' blank if none remain.
                SlipInit()
                ReloadDailyLIst()
                txtClientName.Focus()
                MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closing works in stages: the first press hides an open options panel, the next restores an
    ''' enlarged day list, and only then is the form disposed. Each single-line If runs all its
    ''' colon-separated statements, including Exit Sub, only when its condition is true.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If pnlOption.Visible = True Then pnlOption.Visible = False : Exit Sub
        If DayListHeightIsBig Then gbDayList.Height = DayListHeight : DayListHeightIsBig = False : Exit Sub
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Row 0 is the header, so clicking it does not load anything.
    ''' </summary>
    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
        If fGridDayList.Row < 1 Then Exit Sub
        ReloadSlipData(fGridDayList.Row)
    End Sub
    ''' <summary>
    ''' Every date change refetches the list, whether it comes from the picker, the day and month
    ''' buttons, Alt shortcuts or MenuCalled.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()

    End Sub
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths keeps the day number when it can and otherwise clamps it to the end of the
        ' month. For example, day 31 moved into a 30-day month becomes day 30.
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        ' Now includes the time of day, but the list query and the new-slip SQL format only the
        ' date part.
        dtSlipDate.Value = Now
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub
    ''' <summary>
    ''' Always clears the form first, then reloads only when both the old and new ranges are valid.
    ''' A selection change with an invalid range, such as during list filling, therefore leaves the
    ''' form blank. Column moves within the same row also trigger a reload.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Try
            SlipInit()
            If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
                ReloadSlipData(e.NewRange.r1)
            Else
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)
    End Sub
    ''' <summary>
    ''' Returns the form to a blank new slip. The detail grid keeps only its header and one empty
    ''' row, all header fields are cleared, the delivery date is reset to now and shown, and an
    ''' empty lblSlipCode marks the next save as an insert. dtSlipDate and the day list are left as
    ''' they are.
    ''' </summary>
    Private Sub SlipInit()
        Dim ok As Boolean = False
        ' Setting Rows.Count to 1 keeps only the fixed header row and drops every detail row.
        fGrid.Rows.Count = 1
        fGrid.Rows.Add()
        lblSlipCode.Text = ""
        txtClientName.Text = ""
        lblClientCode.Text = ""
        dtReleaseDate.Value = Now
        ' The picker's visibility records whether a delivery date is set. The SQL builders write
        ' the date when it is visible and Null when it is hidden.
        dtReleaseDate.Visible = True
        txtSiteName.Text = ""
        txtLogisName.Text = ""
        lblClientEmp.Text = ""
        lblTel.Text = ""
        lblFax.Text = ""
        txtClientName.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets both grids' fonts and the two print checkboxes from the registry, with defaults when a
    ''' key is missing. It then points the table adapter at the shared connection string, fills the
    ''' day list and records the list box's normal height.
    ''' </summary>
    Private Sub fmSlipBuyOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9), Single))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9), Single))

        ' Setting Checked can fire the CheckedChanged handlers, which write the same value back to
        ' the registry.
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTBUYORDER", "0") = "1" Then
            Me.chkAutoPrint.Checked = True
        Else
            Me.chkAutoPrint.Checked = False
        End If
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWBUYORDER", "0") = "1" Then
            Me.chkPrintPreview.Checked = True
        Else
            Me.chkPrintPreview.Checked = False
        End If

        일발주리스트TableAdapter.ClearBeforeFill = True

        일발주리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ' Runs only after the connection string is set, because ReloadDailyLIst fills through this
        ' adapter.
        ReloadDailyLIst()
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        DayListHeight = gbDayList.Height

    End Sub

    ''' <summary>
    ''' Fills the day list for the date in dtSlipDate, formatted as yyyy-MM-dd, and resizes its
    ''' columns. It then loads the first slip, or clears the form when the day has none. Errors are
    ''' only printed to debug output, and the Finally block numbers the list rows even after a
    ''' failure.
    ''' </summary>
    Private Sub ReloadDailyLIst()

        '해당일자 전표 그리드 조회...
        Try
            일발주리스트TableAdapter.Fill(Me.LightERPDataSet.일발주리스트, Format(dtSlipDate.Value, "yyyy-MM-dd").ToString)
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            ' Rows.Count includes the header row, so more than 1 means the day has at least one
            ' slip.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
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
    ''' Clears the form, then fills the header from the given list row and the details by that row's
    ''' slip number. The header goes first so the client code is set before detail cells are
    ''' written.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        SlipInit()
        Try
            ReloadSlipHeader(RowNum)
            ReloadSlipDetail(fGridDayList.Item(RowNum, "주문번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the header fields from a day list row, turning DBNull into an empty string. Any error
    ''' is swallowed, which leaves the fields filled so far in place.
    ''' </summary>
    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "주문번호")), "", fGridDayList.Item(RowNum, "주문번호"))
            txtClientName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체명")), "", fGridDayList.Item(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체코드")), "", fGridDayList.Item(RowNum, "업체코드"))
            ' A Null delivery date hides the picker, so a later update writes Null again instead
            ' of today's date.
            If IsDBNull(fGridDayList.Item(RowNum, "납기")) Then
                dtReleaseDate.Value = Now
                dtReleaseDate.Visible = False
            Else
                dtReleaseDate.Value = fGridDayList.Item(RowNum, "납기")
                dtReleaseDate.Visible = True
            End If
            txtSiteName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "현장명")), "", fGridDayList.Item(RowNum, "현장명"))
            txtLogisName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "배송지")), "", fGridDayList.Item(RowNum, "배송지"))
            lblClientEmp.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "담당자")), "", fGridDayList.Item(RowNum, "담당자"))
            lblTel.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "전화번호")), "", fGridDayList.Item(RowNum, "전화번호"))
            lblFax.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "FAX")), "", fGridDayList.Item(RowNum, "FAX"))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads a slip's detail rows into fGrid in subkey order, with quotes in the slip number
    ''' doubled for the SQL literal. The LEFT OUTER JOIN keeps detail rows whose code has no match
    ''' in the item table; their 품명 comes back null.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim strSql As String = ""

        strSql = "SELECT                                                   " & vbCrLf
        strSql = strSql & "	[구매발주-sub].subkey,                         " & vbCrLf
        strSql = strSql & "	[구매발주-sub].주문번호,                       " & vbCrLf
        strSql = strSql & "	[구매발주-sub].code AS 품목코드,               " & vbCrLf
        strSql = strSql & "	품목코드.품명,                                 " & vbCrLf
        strSql = strSql & "	[구매발주-sub].수량,                           " & vbCrLf
        strSql = strSql & "	[구매발주-sub].비고                            " & vbCrLf
        strSql = strSql & "FROM                                            " & vbCrLf
        strSql = strSql & "	[구매발주-sub] LEFT OUTER JOIN 품목코드        " & vbCrLf
        strSql = strSql & "	ON                                             " & vbCrLf
        strSql = strSql & "	[구매발주-sub].code = 품목코드.품목코드        " & vbCrLf
        strSql = strSql & "WHERE                                           " & vbCrLf
        strSql = strSql & "	[구매발주-sub].주문번호 = '" & Replace(SlipNo, "'", "''") & "'     " & vbCrLf
        strSql = strSql & "ORDER BY                                        " & vbCrLf
        strSql = strSql & "	[구매발주-sub].subkey                          " & vbCrLf

        Try
            ' Every branch closes OleRdr, whether or not rows were found.
            Select Case RunQrySelect(strSql, OleRdr)
                Case Is = QUERY_NORESULT ' 찾은 값이 0건이다
                    OleRdr.Close()
                Case Is = QUERY_SUCCESS ' 찾은 값이 있음
                    While OleRdr.Read
                        ' Each record is written into the last row, and a new blank row is then
                        ' added. Starting from SlipInit's single blank row, two records fill rows
                        ' 1 and 2 and leave a blank row 3, so Rows.Count ends at 4 with a trailing
                        ' empty row ready for input.
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr.Item("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "주문번호") = OleRdr.Item("주문번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "수량") = OleRdr.Item("수량")
                        fGrid.Item(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        fGrid.Rows.Add()
                    End While
                    GridNumbering(fGrid)
                    OleRdr.Close()
                Case Is = QUERY_ERROR
                    OleRdr.Close()
                    MessageBox.Show("구매발주전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("구매발주전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select

        Catch ex As Exception
            MessageBox.Show("구매발주전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one T-SQL batch for a new slip. It works out the next slip number, inserts the master
    ''' row, inserts one detail row for each grid row that has an item code, and selects the new
    ''' number last. Values are placed into the text with single quotes doubled. On an exception it
    ''' shows the message and returns an empty string.
    ''' </summary>
    Private Function MakeSqlNew() As String

        Dim strSql As String = ""
        MakeSqlNew = ""
        Try
            strSql &= "-- 변수 선언 시작                                                                         " & vbCrLf
            strSql &= "DECLARE @NEW_SLIP_NO     NVARCHAR(50)                                                     " & vbCrLf
            strSql &= "DECLARE @GDS_CODE        NVARCHAR(50)                                                     " & vbCrLf
            strSql &= "DECLARE @GDS_PRICE       INT                                                              " & vbCrLf
            strSql &= "DECLARE @GDS_COUNT       INT                                                              " & vbCrLf
            strSql &= "DECLARE @SUB_REMARKS     NVARCHAR(100)                                                    " & vbCrLf
            strSql &= "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)                                                    " & vbCrLf
            strSql &= "-- 변수 선언 끝                                                                           " & vbCrLf

            strSql &= "SELECT                                                                                    " & vbCrLf
            ' The slip number is the slip date's two-digit year and month followed by a four-digit
            ' sequence. If the month's highest number ends in 0012, prefix + '0012' concatenates
            ' to an eight-character string, and + 1 converts it to a number and adds one, so the
            ' sequence becomes 0013. With no slip yet that month, ISNULL supplies '0000', so the
            ' first number ends in 0001.
            strSql = strSql & "    @NEW_SLIP_NO = '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "' + B.최종발행순번 + 1 --) AS 신규발행순번              " & vbCrLf
            strSql = strSql & "FROM                                                                                      " & vbCrLf
            strSql = strSql & "(                                                                                        " & vbCrLf
            strSql = strSql & "	SELECT                                                                                  " & vbCrLf
            strSql = strSql & "		ISNULL(RIGHT(A.최종전표번호,4),'0000') AS 최종발행순번                         " & vbCrLf
            strSql = strSql & "	FROM                                                                                    " & vbCrLf
            strSql = strSql & "		(                                                                                   " & vbCrLf
            strSql = strSql & "		SELECT MAX([주문번호]) 최종전표번호                                                 " & vbCrLf
            strSql = strSql & "		FROM   [구매발주]                                                                   " & vbCrLf
            ' The lookup only considers numbers between this month's 0000 and 9999 that are
            ' exactly 8 characters long, so numbers in other formats do not affect the sequence.
            strSql = strSql & "		WHERE  [주문번호] >= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "0000'" & vbCrLf
            strSql = strSql & "		       AND                                                                                         " & vbCrLf
            strSql = strSql & "		       [주문번호] <= '" & Format(dtSlipDate.Value, "yy") & Format(dtSlipDate.Value, "MM") & "9999'" & vbCrLf
            strSql = strSql & "		       AND                                                                                         " & vbCrLf
            strSql = strSql & "		       LEN([주문번호]) = 8                                                                        " & vbCrLf
            strSql = strSql & "		) AS A                                                                              " & vbCrLf
            strSql = strSql & ") AS B;                                                                                  " & vbCrLf
            strSql = strSql & "-- 새 전표 번호 만들기 끝...                                                             " & vbCrLf

            strSql = strSql & "INSERT INTO [구매발주]                                                                        " & vbCrLf
            strSql = strSql & "(                                                                                        " & vbCrLf
            strSql = strSql & "	 [주문번호]                                                                            " & vbCrLf
            strSql = strSql & "	,[주문일자]                                                                               " & vbCrLf
            strSql = strSql & "	,[업체코드]                                                                           " & vbCrLf
            strSql = strSql & "	,[현장명]                                                                               " & vbCrLf
            strSql = strSql & "	,[배송지]                                                                               " & vbCrLf
            strSql = strSql & "	,[납기]                                                                             " & vbCrLf
            strSql = strSql & "	,[작성자]                                                                                 " & vbCrLf
            strSql = strSql & ")                                                                                        " & vbCrLf
            strSql = strSql & "    Values                                                                               " & vbCrLf
            strSql = strSql & "(                                                                                        " & vbCrLf
            strSql = strSql & "   @NEW_SLIP_NO                                                                          " & vbCrLf
            ' The order date comes from dtSlipDate, so the new slip shows up in the day list that
            ' is currently open.
            strSql = strSql & ",'" & Format(dtSlipDate.Value, "yyyy-MM-dd") & "'    -- 구매일                           " & vbCrLf
            strSql = strSql & ",'" & Replace(Me.lblClientCode.Text.Trim, "'", "''") & "'                   -- 구입처                           " & vbCrLf
            strSql = strSql & ",'" & Replace(Me.txtSiteName.Text.Trim, "'", "''") & "'                     -- 출고처                           " & vbCrLf
            strSql = strSql & ",'" & Replace(Me.txtLogisName.Text.Trim, "'", "''") & "'                     -- 배송지                          " & vbCrLf
            ' A hidden picker stores Null as the delivery date.
            If dtReleaseDate.Visible = True Then
                strSql = strSql & ",'" & Format(dtReleaseDate.Value, "yyyy-MM-dd") & "'    -- 납기일                        " & vbCrLf
            Else
                strSql = strSql & ", Null                                                  -- 납기일                        " & vbCrLf
            End If
            strSql = strSql & ",'" & Replace(Unm.Trim, "'", "''") & "'                                     -- 출고처                        " & vbCrLf
            strSql = strSql & ");                                                                                       " & vbCrLf


            strSql = strSql & "    /* --================================================ */       " & vbCrLf

            ' Rows without an item code, such as the trailing blank row, are left out. The
            ' variables are reset with SET before each INSERT and reused.
            For i As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(i, "품목코드")) Then
                    Continue For
                End If

                ' Appending "" turns an empty cell into an empty string before Replace doubles any
                ' quotes.
                strSql = strSql & "SET @GDS_CODE         =  '" & Replace(fGrid.Item(i, "품목코드") & "", "'", "''") & "';  " & vbCrLf
                ' An empty quantity cell is written as 0.
                strSql = strSql & "SET @GDS_COUNT        =  " & IIf(IsNothing(fGrid.Item(i, "수량")), 0, fGrid.Item(i, "수량")) & ";        " & vbCrLf
                strSql = strSql & "SET @SUB_REMARKS      =  '" & Replace(fGrid.Item(i, "비고") & "", "'", "''") & "';  " & vbCrLf
                strSql = strSql & "INSERT INTO [구매발주-sub]                                 " & vbCrLf
                strSql = strSql & "    (                                                      " & vbCrLf
                strSql = strSql & "     [주문번호]                                           " & vbCrLf
                strSql = strSql & "    ,[code]                                               " & vbCrLf
                strSql = strSql & "    ,수량                                                " & vbCrLf
                strSql = strSql & "    ,비고                                                " & vbCrLf
                strSql = strSql & "    )                                                      " & vbCrLf
                strSql = strSql & "    VALUES                                                 " & vbCrLf
                strSql = strSql & "    (                                                      " & vbCrLf
                strSql = strSql & "        @NEW_SLIP_NO                                       " & vbCrLf
                strSql = strSql & "     ,  @GDS_CODE                                          " & vbCrLf
                strSql = strSql & "     ,  @GDS_COUNT                                         " & vbCrLf
                strSql = strSql & "     ,  @SUB_REMARKS                                       " & vbCrLf
                strSql = strSql & "    );                                                     " & vbCrLf

            Next
            strSql = strSql & "/* ------------------------------------------------------------------------  */" & vbCrLf
            ' The batch's last statement returns the new slip number.
            strSql = strSql & "SELECT @NEW_SLIP_NO;                                           " & vbCrLf

            MakeSqlNew = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MessageBox.Show(ex.Message)
            MakeSqlNew = ""
        Finally

        End Try
        Debug.Print(strSql)

    End Function
    ''' <summary>
    ''' Builds one T-SQL batch for an existing slip. It updates the master fields, deletes every
    ''' existing detail row of the slip through a cursor, then inserts the grid rows again, so
    ''' detail rows get new subkeys and the grid's subkey column is never written back. The order
    ''' date is not part of the update, so the slip stays on its original day. It returns an empty
    ''' string on an exception.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim strSql As String = ""
        MakeSqlUpdate = ""
        Try
            strSql = ""
            strSql = strSql & "-- 변수 선언 시작                            " & vbCrLf
            strSql = strSql & "DECLARE @UPDATE_SLIP_NO  NVARCHAR(50)        " & vbCrLf
            strSql = strSql & "DECLARE @GDS_CODE        NVARCHAR(50)        " & vbCrLf
            strSql = strSql & "DECLARE @GDS_PRICE       INT                 " & vbCrLf
            strSql = strSql & "DECLARE @GDS_COUNT       INT                 " & vbCrLf
            strSql = strSql & "DECLARE @SUB_REMARKS     NVARCHAR(100)       " & vbCrLf
            strSql = strSql & "DECLARE @SUB_REMARKS_OUT NVARCHAR(100)       " & vbCrLf
            strSql = strSql & "-- 변수 선언 끝                              " & vbCrLf

            ' The slip number comes from lblSlipCode, which is filled only when a slip is loaded
            ' from the day list.
            strSql = strSql & "SET @UPDATE_SLIP_NO = '" & Replace(lblSlipCode.Text.Trim, "'", "''") & "'                                     " & vbCrLf
            strSql = strSql & "-- 전표 번호 만들기 끝...                                                                 " & vbCrLf

            strSql = strSql & "UPDATE [구매발주]                                                                         " & vbCrLf
            strSql = strSql & "SET                                                                                       " & vbCrLf
            strSql = strSql & "	 [업체코드]   ='" & Replace(Me.lblClientCode.Text.Trim, "'", "''") & "'                 -- " & vbCrLf
            strSql = strSql & "	,[현장명]     ='" & Replace(Me.txtSiteName.Text.Trim, "'", "''") & "'                   -- " & vbCrLf
            strSql = strSql & "	,[배송지]     ='" & Replace(Me.txtLogisName.Text.Trim, "'", "''") & "'                   -- " & vbCrLf
            If dtReleaseDate.Visible = True Then
                ' Unlike MakeSqlNew, the delivery date here is formatted with the current
                ' culture's short date pattern.
                strSql = strSql & "	,[납기]       ='" & Me.dtReleaseDate.Value.ToShortDateString & "'   -- " & vbCrLf
            Else
                strSql = strSql & "	,[납기]       = Null                                             -- " & vbCrLf
            End If
            strSql = strSql & "	,[작성자]     ='" & Replace(Unm, "'", "''") & "'                                     -- " & vbCrLf
            strSql = strSql & "WHERE                                                                                     " & vbCrLf
            strSql = strSql & "    [주문번호]  = @UPDATE_SLIP_NO                                                        " & vbCrLf

            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            strSql = strSql & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            strSql = strSql & "-- 변수 선언 끝                                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            ' The cursor reads every detail row currently stored for this slip, and the loop
            ' deletes them one at a time by slip number and subkey.
            strSql = strSql & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            strSql = strSql & "SELECT SD.[주문번호] , SD.subkey FROM [구매발주-sub] as sd                                    " & vbCrLf
            strSql = strSql & "WHERE  SD.[주문번호] = @UPDATE_SLIP_NO;                                                  " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            strSql = strSql & "FETCH NEXT FROM Cur INTO @SlipNo, @SlipSubNo;   -- 최초 레코드 한개 읽어 오기             " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            strSql = strSql & "BEGIN                                                                                     " & vbCrLf
            strSql = strSql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            strSql = strSql & "    DELETE FROM [구매발주-sub]  WHERE [주문번호] = @SlipNo AND [SUBKEY] = @SlipSubNo          " & vbCrLf
            strSql = strSql & "	FETCH NEXT FROM Cur	INTO @SlipNo, @SlipSubNo;   -- 다음 레코드 한개 읽어 오기            " & vbCrLf
            strSql = strSql & "END                                                                                       " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "CLOSE Cur;                                                                                " & vbCrLf
            strSql = strSql & "DEALLOCATE Cur;                                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            strSql = strSql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf

            ' Inserts again every grid row that has an item code, using the same rules as
            ' MakeSqlNew.
            For i As Integer = 1 To fGrid.Rows.Count - 1
                If IsNothing(fGrid.Item(i, "품목코드")) Then
                    Continue For
                End If

                strSql = strSql & "SET @GDS_CODE         =  '" & Replace(fGrid.Item(i, "품목코드") & "", "'", "''") & "';  " & vbCrLf
                strSql = strSql & "SET @GDS_COUNT        =  " & IIf(IsNothing(fGrid.Item(i, "수량")), 0, fGrid.Item(i, "수량")) & ";        " & vbCrLf
                strSql = strSql & "SET @SUB_REMARKS      =  '" & Replace(fGrid.Item(i, "비고") & "", "'", "''") & "';  " & vbCrLf
                strSql = strSql & "INSERT INTO [구매발주-sub]                                      " & vbCrLf
                strSql = strSql & "    (                                                      " & vbCrLf
                strSql = strSql & "     [주문번호]                                           " & vbCrLf
                strSql = strSql & "    ,[code]                                              " & vbCrLf
                strSql = strSql & "    ,[수량]                                                " & vbCrLf
                strSql = strSql & "    ,[비고]                                                " & vbCrLf
                strSql = strSql & "    )                                                      " & vbCrLf
                strSql = strSql & "    VALUES                                                 " & vbCrLf
                strSql = strSql & "    (                                                      " & vbCrLf
                strSql = strSql & "        @UPDATE_SLIP_NO                                    " & vbCrLf
                strSql = strSql & "     ,  @GDS_CODE                                          " & vbCrLf
                strSql = strSql & "     ,  @GDS_COUNT                                         " & vbCrLf
                strSql = strSql & "     ,  @SUB_REMARKS                                       " & vbCrLf
                strSql = strSql & "    );                                                     " & vbCrLf
            Next
            strSql = strSql & "SELECT @UPDATE_SLIP_NO;                                           " & vbCrLf

            MakeSqlUpdate = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlUpdate = ""
        Finally

        End Try
        Debug.Print(strSql)

    End Function
    ''' <summary>
    ''' Builds the delete batch. A cursor deletes each detail row of the slip one at a time, then
    ''' the master row is deleted, and the batch ends by printing a notice and selecting the slip
    ''' number. Details are removed before the master, so within the batch no detail row remains
    ''' after its master is gone.
    ''' </summary>
    Private Function MakeSqlDelete() As String
        Dim strSql As String = ""
        MakeSqlDelete = ""
        Try

            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 매입디테일 테이블에서 전표의 상세 리스트 개별 삭제 처리 쿼리                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "DECLARE @SlipNo     nvarchar(50)                                                          " & vbCrLf
            strSql = strSql & "DECLARE @SlipSubNo  int                                                                   " & vbCrLf
            strSql = strSql & "-- 변수 선언 끝                                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 커서 선언 및 사용테이블 정의                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "SET @SlipNo = '" & Replace(lblSlipCode.Text.Trim, "'", "''") & "';                                            " & vbCrLf
            strSql = strSql & "DECLARE Cur CURSOR FOR                                                                    " & vbCrLf
            strSql = strSql & "SELECT SD.subkey FROM [구매발주-sub] as sd                                                " & vbCrLf
            strSql = strSql & "WHERE  SD.[주문번호] = @SlipNo;                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "OPEN Cur;                                       -- 커서 오픈                              " & vbCrLf
            strSql = strSql & "FETCH NEXT FROM Cur INTO @SlipSubNo;   -- 최초 레코드 한개 읽어 오기                      " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "WHILE @@FETCH_STATUS = 0                                                                  " & vbCrLf
            strSql = strSql & "BEGIN                                                                                     " & vbCrLf
            strSql = strSql & "    -- 삭제성공이면 트리거 동작하여 재고 변경됨.                                          " & vbCrLf
            strSql = strSql & "    DELETE FROM [구매발주-sub]  WHERE [주문번호] = @SlipNo AND [SUBKEY] = @SlipSubNo      " & vbCrLf
            strSql = strSql & "	FETCH NEXT FROM Cur	INTO @SlipSubNo;   -- 다음 레코드 한개 읽어 오기                     " & vbCrLf
            strSql = strSql & "END                                                                                       " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "CLOSE Cur;                                                                                " & vbCrLf
            strSql = strSql & "DEALLOCATE Cur;                                                                           " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 커서 닫고 메모리 해제                                                                  " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "-- 위에서 사용한 지역변수는 아직 살아 있음 , GO 명령을 사용하면 변수들을 사용할 수 없음   " & vbCrLf
            strSql = strSql & "-- 매입마스터 테이블에서 삭제 처리 쿼리                                                   " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "DELETE FROM [구매발주]  WHERE [주문번호] = @SlipNo                                               " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "PRINT @SlipNo + ' 매입 전표 삭제됨..'                                                     " & vbCrLf
            strSql = strSql & "-----------------------------------------------------------------------                   " & vbCrLf
            strSql = strSql & "---------------삭제 끝 - 삭제 쿼리 끝...     --------------------------                   " & vbCrLf
            strSql = strSql & "SELECT @SlipNo;                                           " & vbCrLf

            MakeSqlDelete = strSql
        Catch ex As Exception
            Debug.Print(ex.Message)
            MakeSqlDelete = ""
        Finally

        End Try
        Debug.Print(strSql)

    End Function
    Private Sub fGrid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Enter
        ' Entering the grid never leaves the cursor on the header row or on a column before 품명.
        ' For example, coming in on column 0 moves the cursor to 품명 of row 1, so typing starts in
        ' the lookup column.
        If fGrid.Row < 1 Then fGrid.Row = 1
        If fGrid.Col < fGrid.Cols("품명").Index Then
            fGrid.Col = fGrid.Cols("품명").Index
        End If
    End Sub


    Private Sub dtReleaseDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtReleaseDate.GotFocus
        ' Stores the picker's date as a short date string in the shared StartEditValue.
        StartEditValue = DirectCast(sender, System.Windows.Forms.DateTimePicker).Value.ToShortDateString
    End Sub

    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSiteName.GotFocus, txtClientName.GotFocus
        ' Only the client and site boxes get the focus colour change; txtLogisName is not wired to
        ' these handlers.
        txtBoxGotFocusColor(sender, e)
    End Sub
    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSiteName.LostFocus, txtClientName.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    Private Sub lblVisibleReleaseDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblVisibleReleaseDate.Click
        ' Shows or hides the delivery date picker, which also decides whether a save writes that
        ' date or Null. F8 does the same.
        dtReleaseDate.Visible = Not dtReleaseDate.Visible
    End Sub

    Private Sub gbDayList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gbDayList.DoubleClick
        ' Enlarges the list box to 70% of the form's height, which is converted to an Integer, so
        ' a form 800 pixels high gives 560. The next double-click restores the height recorded at
        ' load.
        If DayListHeightIsBig = False Then
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If

    End Sub

    Private Sub fGrid_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        ' Switches the grid to Hangul input on each cell entry, so item names can be typed in
        ' Korean without changing the input mode by hand.
        If fGrid.ImeMode <> System.Windows.Forms.ImeMode.Hangul Then
            fGrid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        End If
    End Sub

End Class
