' Handles the keyboard and edit events of a slip entry form: it moves the cursor through the goods
' grid, adds and removes rows, looks up goods, clients and past prices, and keeps the slip totals
' current. Values pass to and from dialogs and helper routines through the shared SendValue and
' ReciveValue fields: each lookup clears the ReciveValue fields first, then reads its result from
' them. StartEditValue, recorded when a text box gains focus, lets the validation handlers tell
' whether anything changed and restore the old text. After each change, the row's 소계 is rebuilt
' from 수량 and 단가, the column is summed, and the grand total and tax are derived from that sum.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

#Region "Grid Event Handler Area"

    ''' <summary>
    ''' Enter moves right until it reaches a column that allows editing. Moving past the last column
    ''' throws IndexOutOfRangeException, and that exception is what wraps the cursor to the 품명
    ''' column of this row or the next one.
    ''' </summary>
    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown

        Debug.Print("fGrid_KeyDown")
        Dim gap As Integer = 0
        Select Case e.KeyCode
            Case Keys.Enter
                ' Suppressing the key press stops the grid from moving the cursor a second time on
                ' the same Enter.
                e.SuppressKeyPress = True
                Try
                    Do
                        fGrid.Col = fGrid.Col + 1
                    Loop Until fGrid.Cols(fGrid.Col).AllowEditing = True
                Catch ex As System.IndexOutOfRangeException
                    ' A row with no goods code counts as unfilled, so the cursor goes back to its
                    ' 품명 cell instead of moving down.
                    If IsNothing(fGrid.Item(fGrid.Row, "품목코드")) Then
                        fGrid.Col = fGrid.Cols("품명").Index
                    Else
                        Try
                            fGrid.Row = fGrid.Row + 1
                        Catch exNextRow As System.IndexOutOfRangeException
                            ' Moving below the last row also throws, so a new row is appended
                            ' here, selected and renumbered.
                            fGrid.Rows.Add()
                            fGrid.Row = fGrid.Rows.Count - 1
                            Call GridNumbering(fGrid)
                        End Try
                        fGrid.Col = fGrid.Cols("품명").Index
                    End If
                Catch Exception As Exception
                End Try
            Case Keys.Delete
                If System.Windows.Forms.MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", _
                                                       "선택줄 삭제확인", _
                                                       MessageBoxButtons.OKCancel, _
                                                       MessageBoxIcon.Question, _
                                                       MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    ' The RemoveRange count works out to r2 - r1 + 1. For example, a selection of
                    ' rows 3 to 5 removes 3 rows starting at row 3.
                    If fGrid.Selection.r1 = fGrid.Selection.r2 Then
                        fGrid.Rows.Remove(fGrid.Row)
                    Else
                        fGrid.Rows.RemoveRange(fGrid.Selection.r1, fGrid.Selection.r2 - (fGrid.Selection.r1 - 1))
                    End If
                    ' If every data row was deleted, the count is reset to 2 and row 1 is
                    ' initialised again, so one data row always stays below the header.
                    If fGrid.Rows.Count < 2 Then
                        fGrid.Rows.Count = 2
                        Call InitSlipGridRow(fGrid, fGrid.Rows.Count - 1)
                    End If
                    Call GridNumbering(fGrid)

                    e.Handled = True
                    fGrid.Col = fGrid.Cols("품명").Index
                    ' The grand total is the sum plus 10% and the tax is the difference. For
                    ' example, a 소계 sum of 20000 gives 22000 and 2000.
                    c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
                    c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
                    c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value
                End If
            ' F12 recalls an earlier price, but only when a client is chosen, the cursor is on a
            ' data row and that row has a goods code. A blank ReciveValue1 means no price was
            ' picked.
            Case Keys.F12
                e.Handled = True
                If lblClientCode.Text.Trim = "" Then Exit Sub
                If fGrid.Row < 1 Then Exit Sub
                If IsNothing(fGrid.Item(fGrid.Row, "품목코드")) Then Exit Sub
                Call RemindPrice(enumSlipTypeCode.SLIP_TYPE_MECH, lblClientCode.Text, _
                                CStr(txtClientName.Text.Trim), _
                                CStr(fGrid.Item(fGrid.Row, "품목코드")), _
                                CStr(fGrid.Item(fGrid.Row, "품명")))
                If ReciveValue1.Trim = "" Then Exit Sub
                ' The chosen price is stored as an integer, and the cursor then skips to 내부비고.
                fGrid(fGrid.Row, "단가") = CInt(ReciveValue1)
                fGrid.Col = fGrid.Cols("내부비고").Index
            Case Keys.C And e.Control
                If fGrid.Row < 1 Then Exit Sub
                Call ClipboardSet(CStr(fGrid.Item(fGrid.Row, "품목코드")))
            Case Keys.V And e.Control
                If fGrid.Row < 1 Then Exit Sub
                fGrid.Col = fGrid.Cols("품명").Index
                ' The editor is opened on 품명 and filled with the clipboard text, and END puts the
                ' caret after that text. Committing the edit then runs the same ValidateEdit
                ' lookup as typed text.
                fGrid.StartEditing()
                fGrid.Editor.Text = ClipboardGet()
                SendKeys.Send("{END}")
            Case Else
                fGrid.AllowEditing = True
        End Select
    End Sub

    ''' <summary>
    ''' While the editor is open, Enter in the last column starts the next line at 품명: it appends a
    ''' numbered row when already on the last row, and otherwise moves down one. In both cases that
    ''' row is scrolled to the top. Enter in any other column is left to the grid.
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
                ElseIf fGrid.Row < fGrid.Rows.Count - 1 And fGrid.Col = fGrid.Cols.Count - 1 Then
                    fGrid.Row = fGrid.Row + 1
                    fGrid.TopRow = fGrid.Row
                    fGrid.Col = fGrid.Cols("품명").Index
                Else
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Validates a finished cell edit. For 품명, mFindGdsValidateEdit resolves the typed text to a
    ''' goods item and reports the code in ReciveValue1, the name in ReciveValue2 and the up price
    ''' in ReciveValue7.
    ''' </summary>
    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit

        ' Goods cannot be entered until a client is chosen. The edit is cancelled and focus goes
        ' to the client name box.
        If e.Col = fGrid.Cols("품명").Index And lblClientCode.Text.Trim = "" Then
            e.Cancel = True
            fGrid.Editor.Text = ""
            fGrid.FinishEditing(True)
            txtClientName.Focus()
            MessageBox.Show("작업할 거래처를 먼저 선택하세요.", "거래처 선택오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If e.Col = fGrid.Cols("품명").Index Then
            ' Unchanged text exits early, which skips both the lookup and the total recalculation
            ' below.
            If fGrid.Editor.Text.Equals(fGrid.Item(e.Row, e.Col)) Then Exit Sub
            Call InitReciveValue()
            Call mFindGdsValidateEdit(sender, e, fGrid, StartEditValue, lblClientCode.Text)
            ' An empty result means nothing was found or chosen, so the text from when editing
            ' started is put back.
            If ReciveValue1 = "" Then
                fGrid.Editor.Text = StartEditValue
                e.Cancel = True
                Exit Sub
            Else
                ' The row is reset before it is filled, so values left by a previously entered
                ' goods item do not carry over.
                Call InitSlipGridRow(fGrid, e.Row)
                fGrid.Item(fGrid.Row, "품목코드") = ReciveValue1
                fGrid.Editor.Text = Trim(ReciveValue2)
                fGrid.Item(fGrid.Row, "up") = ReciveValue7
                ' A blank discount rate is treated as 0 when the discounted price is derived from
                ' up.
                fGrid.Item(fGrid.Row, "기본할인단가") = CalcDcRateToMoney(ReciveValue7, IIf(lblDcRate.Text = "", 0, lblDcRate.Text))
                ' When chkLastUnitPrice is checked, 단가 takes the price last used for this client
                ' and goods item (up is passed along). Otherwise it takes the discounted price.
                If chkLastUnitPrice.Checked Then
                    fGrid.Item(fGrid.Row, "단가") = FindGdsLastUnitPriceMech(lblClientCode.Text, ReciveValue1, ReciveValue7)
                Else
                    fGrid.Item(fGrid.Row, "단가") = CalcDcRateToMoney(ReciveValue7, IIf(lblDcRate.Text = "", 0, lblDcRate.Text))
                End If
                Call GridNumbering(fGrid)
            End If
        End If

        ' The recalculation runs for every other edited column too, so a change to 수량 or 단가
        ' updates 소계 and the totals.
        Call CalcGridRow(e.Row)
        c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
        c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
        c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value

    End Sub

    ''' <summary>
    ''' 소계 is 수량 times 단가 in Decimal; for example, 3 × 1500 gives 4500. If either cell is empty or
    ''' not numeric, CDec throws, 소계 keeps its old value, and the error only goes to debug output.
    ''' </summary>
    Private Sub CalcGridRow(ByVal r As Integer)
        Try
            fGrid(r, "소계") = CDec(fGrid.Item(r, "수량")) * CDec(fGrid.Item(r, "단가"))
        Catch Exception As System.Exception
            Debug.Print(Exception.Message)
        End Try
    End Sub

#End Region

#Region "Search ClientInput Event Handler Area"
    ''' <summary>
    ''' All three text boxes record their text on focus, so their Validating handlers can compare
    ''' against it and restore it.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, txtSlipMemo1.GotFocus, txtProductionRequest.GotFocus
        StartEditValue = CType(sender, TextBox).Text.ToString
        Call txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtClientName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtClientName.Validating

        ' The client search runs only when the text differs from what it was on focus. Clearing
        ' the text resets the whole slip through SlipInit.
        If StartEditValue = txtClientName.Text.Trim Then Exit Sub

        If txtClientName.Text.Trim = "" Then
            Call SlipInit()
            Exit Sub
        End If

        Call InitReciveValue()

        Try
            ' The search dialog takes the typed text in SendValue1 and returns the client code in
            ' ReciveValue1, the name in ReciveValue2 and the discount rate in ReciveValue6.
            SendValue1 = txtClientName.Text.Trim
            fmSlipFindClientMech.ShowDialog()
            If ReciveValue1 = "" Then
                txtClientName.Text = StartEditValue
                ' The client code and rate are cleared only when no slip is loaded, so a loaded
                ' slip keeps its client after a cancelled search.
                If lblSlipCode.Text = "" Then
                    lblClientCode.Text = ""
                    lblDcRate.Text = ""
                End If
                txtClientName.Focus()
            Else
                txtClientName.Text = ReciveValue2
                lblClientCode.Text = ReciveValue1
                lblDcRate.Text = ReciveValue6
            End If
        Catch exc As System.Exception

        End Try
    End Sub

    Private Sub txtClientName_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.ModifiedChanged, txtSlipMemo1.ModifiedChanged, txtProductionRequest.ModifiedChanged

    End Sub


#End Region

    ''' <summary>
    ''' Opens the form with values placed in the formSend fields. A client key starts a new slip for
    ''' that client. Otherwise a slip number selects the slip date, finds the slip in the day list
    ''' and loads it, then positions the goods grid by subkey or by goods code.
    ''' </summary>
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)
        If formSendKey <> "" Then
            Call btnNew_Click(sender, e)
            lblClientCode.Text = formSendKey
            txtClientName.Text = formSendName
            txtClientName.Focus()
            ' Focus lands on the client box, which records the name just set, so leaving it finds
            ' the text unchanged and skips the client search.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf formSendSlipNo <> "" Then
            dtSlipDate.Value = CDate(formSendSlipDate)
            fGridDayList.Row = fGridDayList.FindRow(formSendSlipNo, 1, fGridDayList.Cols("전표번호").Index, True, True, True)
            Call fGridDayList_Click(sender, e)
            If formSendSlipSubKey <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipSubKey, 1, fGrid.Cols("subkey").Index, True, True, True)
                fGrid.Focus()
            ElseIf formSendSlipGdsCode <> "" Then
                fGrid.Row = fGrid.FindRow(formSendSlipGdsCode, 1, fGrid.Cols("품목코드").Index, True, True, True)
                fGrid.Focus()
            End If
        End If
        ' All formSend fields are cleared so that a later call does not reuse these values.
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
        formSendSlipGdsCode = ""
    End Sub

#Region "Form Close Event Handler Area"
    ''' <summary>
    ''' Closing needs confirmation, and Cancel is the default button. Cancelling keeps the form
    ''' open.
    ''' </summary>
    Private Sub fmSlipMech_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If System.Windows.Forms.MessageBox.Show(Me.Text & " 입력창을 닫으시겠습니까?", _
                                                "창 닫기 확인", _
                                                 MessageBoxButtons.OKCancel, _
                                                 MessageBoxIcon.Question, _
                                                 MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then
            e.Cancel = False
            Me.Dispose()
        Else
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "ShortKey Event Handler Area"
    ''' <summary>
    ''' Form-level shortcuts call the matching button handlers. Save, print, move and delete first
    ''' check that their button is enabled, so a key cannot run an action whose button is disabled.
    ''' The Alt cases change the day list's date and focus the day list.
    ''' </summary>
    Private Sub fmSlipMech_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim gridControl
        Dim ActControl
        Select Case e.KeyCode
            Case Keys.F3
                Call btnNew_Click(sender, e)
            Case Keys.F5
                If btnSave.Enabled = False Then Exit Sub
                gridControl = True
                Call btnSave_Click(sender, e)
                gridControl = False
            Case Keys.F6
                Call btnProductionRequestLoad_Click(sender, e)
            Case Keys.F7
                If btnSlipPrint.Enabled = False Then Exit Sub
                Call btnSlipPrint_Click(sender, e)
            Case Keys.F8
                If btnSlipMove.Enabled = False Then Exit Sub
                Call btnSlipMove_Click(sender, e)
            Case Keys.F9
                If btnDelete.Enabled = False Then Exit Sub
                gridControl = True
                Call btnDelete_Click(sender, e)
                gridControl = False
            Case Keys.F11 And e.Control
                Call lblOption_DoubleClick(sender, e)
            Case Keys.F11
                ActControl = False
                fGridDayList.Focus()
                Call fGridDayList_Click(sender, e)
            ' F12 does nothing at form level, because the grid's own KeyDown handles it as price
            ' recall.
            Case Keys.F12
                Exit Sub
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
            Case Else
        End Select
    End Sub
#End Region

#Region "Slip Class Base Event Handler Area"
    ''' <summary>
    ''' The preview dialog reads the preview choice from PrintPreviewType and the slip parameters
    ''' from the SendValue fields. All SendValue fields are cleared afterwards, so the next dialog
    ''' does not receive print parameters.
    ''' </summary>
    Private Sub PrtSlip()
        PrintPreviewType = chkPrintPreview.Checked
        fmPrtPreviewSlipMech.ShowDialog()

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
    ''' Printing needs report permission and a loaded slip. The slip date goes to the preview in
    ''' SendValue1 and the slip code in SendValue2.
    ''' </summary>
    Private Sub btnSlipPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSlipPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If lblSlipCode.Text = "" Then
            MessageBox.Show("인쇄할 전표를 먼저 선택하세요...", "전표선택오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            SendValue1 = dtSlipDate.Value.ToShortDateString
            SendValue2 = lblSlipCode.Text
        End If
        Call PrtSlip()
    End Sub

    ''' <summary>
    ''' A new slip needs add permission. After the reset, focus goes to the client name box, because
    ''' goods entry is refused until a client is set.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_매출_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Call SlipInit()
        txtClientName.Focus()
    End Sub


#End Region

End Class
