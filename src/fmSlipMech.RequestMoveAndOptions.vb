' Loads the lines of a production request into the sales slip grid, moves a slip to another date
' through a modal dialog, saves the slip's print and pricing options to the registry, toggles the
' height of the daily list and adds transport ID entries. The main path is AddLoadRequestSlip.
' RunQrySelect fills the shared reader OleRdr, and the rows are written into fGrid at the price
' rate shown in lblDcRate. Every branch closes the reader. For a slip move, formSendSlipType,
' formSendSlipNo and formSendSlipDate are set just before fmMoveSlipDate is shown, and
' ReciveValue1 is read only after that dialog closes.
Option Explicit On

Imports C1.Win.C1FlexGrid

Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

    '매출전표 하단부에 출력되는 리스트 높이 조절용 변수
    ' formLoad에서 레지스트리에 저장된 값에 따라 셋업

    Private Function AddLoadRequestSlip(ByVal ReqSlipNo As String, ByVal LoadType As SlipListAddType) As String
        '   리턴값
        '   ""이 아닌 경우 정상적으로 의뢰서 자료 불러옴        
        AddLoadRequestSlip = ""
        ' An empty request number returns "" at once, before any query runs, and leaves the grid
        ' untouched.
        If ReqSlipNo = "" Then Exit Function
        '
        Dim Query As String = ""
        Dim fRow As Integer
        '
        Query = "SELECT                                                                 " & vbCrLf
        Query = Query + "     생산의뢰서브.CODE              AS 품목코드               " & vbCrLf
        Query = Query + "    ,품목.품명                      AS 품명                   " & vbCrLf
        Query = Query + "    ,생산의뢰서브.Number            AS 의뢰번호               " & vbCrLf
        Query = Query + "    ,ISNULL(생산의뢰서브.수량,0)    AS 수량                   " & vbCrLf
        Query = Query + "    ,ISNULL(품목.[U/P],0)           AS 단가     -- U/P        " & vbCrLf
        Query = Query + "    ,ISNULL(생산의뢰서브.비고,'')   AS 비고                   " & vbCrLf
        Query = Query + "FROM                                                          " & vbCrLf
        Query = Query + "    [생산의뢰-SUB] AS 생산의뢰서브 LEFT JOIN 품목코드 AS 품목 " & vbCrLf
        Query = Query + "    ON 생산의뢰서브.CODE = 품목.품목코드                      " & vbCrLf
        Query = Query + "WHERE                                                         " & vbCrLf
        ' Single quotes in the request number are doubled to build the SQL literal, so A'1 becomes
        ' 'A''1'.
        Query = Query + "    생산의뢰서브.NUMBER = '" & ReqSlipNo.Replace("'", "''") & "'                 " & vbCrLf
        Query = Query + "ORDER BY                                                      " & vbCrLf
        ' Sorting by SUBKEY makes the grid rows follow the line order of the request.
        Query = Query + "    SUBKEY                                                    " & vbCrLf

        '
        Try
            ' RunQrySelect codes are handled as 0 no data, 1 rows found, -1 SQL error and anything
            ' else as another error. Only code 1 returns ReqSlipNo; every other path closes the
            ' reader and leaves the preset "" as the result.
            Select Case RunQrySelect(Query, OleRdr)
                Case 0 ' NO DATA
                    OleRdr.Close()
                ' AddNew cuts the grid down to its header row, clears the user data and adds one
                ' blank row. Any other load type appends to the existing rows.
                Case 1
                    '
                    '
                    If LoadType = SlipListAddType.AddNew Then
                        ' 전표에 구매내역이 없는 경우 행 하나 생성
                        fGrid.Rows.Count = 1
                        ' 전표에 구매내역이 있는 경우 모든 행 제거
                        fGrid.Clear(ClearFlags.UserData)
                        'Blank Rows.
                        fGrid.Rows.Add()
                    ElseIf Not IsNothing(fGrid(fGrid.Rows.Count - 1, "품목코드")) Then
                        ' When the last row already holds an item code, a blank row is added
                        ' first, so that writing never overwrites an existing line.
                        fGrid.Rows.Add()
                    End If
                    '
                    '
                    Do While OleRdr.Read
                        ' Each record is written into the current last row, which is always blank
                        ' at this point. Row 71 then adds a fresh blank row, so the grid always
                        ' ends with one empty row.
                        fGrid(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid(fGrid.Rows.Count - 1, "수량") = OleRdr.Item("수량")
                        ' UP keeps the undiscounted list price. Both 기본할인단가 and 단가 get
                        ' CalcDcRateToMoney of that price and the rate in lblDcRate, with a DBNull
                        ' price or a blank rate counted as 0. CalcGridRow then recalculates the
                        ' row.
                        fGrid(fGrid.Rows.Count - 1, "UP") = OleRdr.Item("단가")
                        ' 할인단가.
                        fGrid(fGrid.Rows.Count - 1, "기본할인단가") = CalcDcRateToMoney(IIf(IsDBNull(OleRdr.Item("단가")), 0, OleRdr.Item("단가")), CDbl(IIf(lblDcRate.Text = "", 0, lblDcRate.Text)))
                        ' 특가
                        fGrid(fGrid.Rows.Count - 1, "단가") = CalcDcRateToMoney(IIf(IsDBNull(OleRdr.Item("단가")), 0, OleRdr.Item("단가")), CDbl(IIf(lblDcRate.Text = "", 0, lblDcRate.Text)))
                        '
                        Call IIf(lblDcRate.Text = "", 0, lblDcRate.Text)
                        '
                        fGrid(fGrid.Rows.Count - 1, "내부비고") = OleRdr.Item("비고")
                        '
                        CalcGridRow(fGrid.Rows.Count - 1)
                        ' This trailing blank row is also what the append branch at row 52 checks
                        ' on the next load.
                        fGrid.Rows.Add()
                    Loop
                    '
                    GridNumbering(fGrid)
                    ' The rows are numbered and the reader is closed before the request number is
                    ' returned as the success value.
                    OleRdr.Close()
                    '
                    Return ReqSlipNo
                    '
                Case -1 ' SQL 문에러
                    ' After an SQL error, nothing has been written to the grid, and the function
                    ' returns "".
                    OleRdr.Close()

                ' Unknown codes are treated like an error: the reader is closed and the result
                ' stays "".
                Case Else ' 기타에러            
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            ' Exceptions are printed to the debug output and the reader is closed. Rows already written stay in the
            ' grid, but the caller still gets "".
            Debug.Print(ex.Message)
            ' The reader is closed only when it exists and is still open, so an exception raised
            ' after a branch has already closed it does not close it twice.
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
        End Try
        '
    End Function

    ''' <summary>
    ''' One LostFocus handler serves all three text boxes and passes the event on to
    ''' txtBoxLostFocusColor.
    ''' </summary>
    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, txtSlipMemo1.LostFocus, txtProductionRequest.LostFocus

        Call txtBoxLostFocusColor(sender, e)

    End Sub


    ''' <summary>
    ''' The steps run in order: the modify permission is checked, a slip must be selected, the move
    ''' data is placed in the shared fields, and the dialog is shown modally. A non-empty
    ''' ReciveValue1 means the move succeeded and holds the new date.
    ''' </summary>
    Private Sub btnSlipMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipMove.Click
        '   기능
        '   전표의 입력일자 수정하기
        '
        '   사전준비
        '   전표가 선택된 경우에만 수행        

        '   권한체크
        If UserPermission.P_SLIP_매출_MOD = False Then
            ' Without P_SLIP_매출_MOD the handler stops after the message, and no dialog opens.
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        btnSlipMove.Focus()
        '
        If lblSlipCode.Text = "" Then
            ' An empty lblSlipCode means no slip is loaded, so there is nothing to move.
            MessageBox.Show("이동할 전표가 지정되지 않았습니다." & vbCrLf & "이동할 전표를 먼저 선택하세요.",
                              "전표이동 안내",
                              MessageBoxButtons.OK,
                              MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        formSendSlipType = enumSlipTypeCode.SLIP_TYPE_MECH
        ' The current slip number and date are captured here. The Yes branch logs formSendSlipNo
        ' rather than the label.
        formSendSlipNo = lblSlipCode.Text
        ' ToShortDateString formats the date in the current culture's short pattern.
        formSendSlipDate = dtSlipDate.Value.ToShortDateString
        '
        fmMoveSlipDate.ShowDialog()
        '
        '   리턴값 체크
        '   문자열로 취급함.
        If ReciveValue1 <> "" Then
            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter keeps the
            ' current date on screen.
            If MessageBox.Show("전표이동이 성공하였습니다." & vbCrLf & "변경된 날짜로 이동하시겠습니까?",
                                "날짜 이동 확인",
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2
                               ) = Windows.Forms.DialogResult.Yes Then
                '   날짜 변경한 경우
                dtSlipDate.Value = ReciveValue1
                '
                Try
                    ' Any failure while writing the history is swallowed, so logging can never
                    ' undo or block a move that already succeeded.
                    Call Add_Emp_His(Uid, "매출전표_날짜이동", "sale", "전표번호 ( " & formSendSlipNo & " ) 날짜이동 성공")
                Catch ex As Exception
                End Try
            Else
                '   날짜 변경하지 않는 경우
                Try
                    ' The No branch logs the same success text and then reloads the daily list. It
                    ' also resets the slip, because the moved slip no longer belongs to the date
                    ' that is shown.
                    Call Add_Emp_His(Uid, "매출전표_날짜이동", "sale", "전표번호 ( " & lblSlipCode.Text & " ) 날짜이동 성공")
                Catch ex As Exception
                End Try
                '
                Call ReloadDailyLIst()
                ' SlipInit clears the form, and focus returns to the client name field for the
                ' next entry.
                Call SlipInit()
                txtClientName.Focus()
            End If
        End If
        '
    End Sub

    ''' <summary>
    ''' The logistics text is appended after a space, so each click adds another copy to the memo.
    ''' </summary>
    Private Sub lblLogisInfoCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLogisInfoCopy.Click
        '   물류회사 주소정보 복사하기
        txtSlipMemo1.Text = txtSlipMemo1.Text & " " & lblLogisInfo.Text
    End Sub

    Private Sub btnCloseOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseOption.Click
        ' Only the option panel is hidden; the option values were already saved as each checkbox
        ' changed.
        pnlOption.Visible = False
    End Sub

    Private Sub lblOption_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOption.DoubleClick

    End Sub

    ''' <summary>
    ''' Every option handler here writes "1" or "0" under its own value name through Reg_Set_Value.
    ''' CheckedChanged also fires when code sets Checked, so changes made in code are saved too.
    ''' </summary>
    Private Sub chkAutoPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        '   기능
        '   개별전표 전표출력을 체크형식으로 전환시 레지스트리에 값 설정
        '   키가 없는 경우 자동으로 생성해줌.
        '
        If chkAutoPrint.Checked = True Then
            ' The checked state is stored as the string "1".
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0")
        End If
        '
    End Sub

    ''' <summary>
    ''' The preview flag follows the same "1"/"0" pattern under SLIP_PRINTPREVIEWMECH.
    ''' </summary>
    Private Sub chkPrintPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintPreview.CheckedChanged
        '   기능
        '   출력화면을 미리보기 방식으로 출력시 레지스트리에 값 설정

        If chkPrintPreview.Checked = True Then
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMECH", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMECH", "0")
        End If
        '
    End Sub

    ''' <summary>
    ''' The unit price print option is stored under SLIP_MECH_PRINT단가.
    ''' </summary>
    Private Sub chkPrint단가_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint단가.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 단가 출력변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '
        If chkPrint단가.Checked = True Then
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT단가", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT단가", "0")
        End If

    End Sub

    ''' <summary>
    ''' The subtotal print option is stored under SLIP_MECH_PRINT소계.
    ''' </summary>
    Private Sub chkPrint소계_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint소계.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 소계 출력변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '
        If chkPrint소계.Checked = True Then
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT소계", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT소계", "0")
        End If
        '
    End Sub

    Private Sub chkPrint합계별도_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint합계별도.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 합계 출력변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '
        If chkPrint합계별도.Checked = True Then

            ' Checking 합계별도 unchecks 합계포함, which raises that box's own handler and saves its "0".
            ' The two total options are stored under different value names.
            chkPrint합계포함.Checked = False
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계", "0")
        End If
    End Sub

    Private Sub chkPrint합계포함_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint합계포함.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 합계 출력변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '
        If chkPrint합계포함.Checked = True Then
            ' The mirror rule: checking 합계포함 clears 합계별도, so at most one total option stays
            ' checked.
            chkPrint합계별도.Checked = False
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계포함", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계포함", "0")
        End If
    End Sub

    Private Sub chkPrint박스인쇄_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint박스인쇄.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 박스수 출력옵션변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '

        If chkPrint박스인쇄.Checked = True Then
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스인쇄", "1")

        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스인쇄", "0")
            ' Turning off box printing also clears the box remainder option, and that box's own
            ' handler then saves its "0".
            chkPrint박스잔량인쇄.Checked = False
        End If

    End Sub

    Private Sub chkPrint박스잔량인쇄_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint박스잔량인쇄.CheckedChanged
        '   기능
        '   세금계산서 전표 출력시 박스수 잔량 출력옵션변경
        '   레지스트리에 값 설정
        '   디폴트 0
        '
        '   리턴값
        '   없음
        '
        If chkPrint박스인쇄.Checked = True Then
            ' The remainder option can be saved as "1" only while box printing is on.
            If chkPrint박스잔량인쇄.Checked = True Then
                Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스잔량인쇄", "1")

            Else
                Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스잔량인쇄", "0")

            End If
        Else
            '   박스수 출력옵션이 체크되어있지 않은 경우 입력된 값을 강제로 바꿔주고
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스잔량인쇄", "0")
            ' Setting Checked to False here re-enters this handler once if the box was checked,
            ' which writes "0" again; after that the value no longer changes, so the handler does
            ' not loop.
            chkPrint박스잔량인쇄.Checked = False
            '   그 메시지도 보여주지 않음.
        End If

    End Sub

    ''' <summary>
    ''' The last-unit-price option is stored under SLIP_MECH_LASTUNITPRICE.
    ''' </summary>
    Private Sub chkLastUnitPrice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLastUnitPrice.CheckedChanged
        '   기능
        '   세금계산서 괸련 전표 불러오기시 해당거래처의 품목별 최종단가 반영 처리 설정
        '   레지스트리에 값 설정
        '   옵션 디폴트 0
        '
        '   리턴값
        '   없음
        If chkLastUnitPrice.Checked = True Then
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_LASTUNITPRICE", "1")
        Else
            Call Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_LASTUNITPRICE", "0")
        End If
        '
    End Sub

    Private Sub gbDayList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbDayList.DoubleClick
        '   DayList의 높이 조절
        'DayListHeightIsBig = True 이면 최대크기
        '   최대 크기로 조절
        If DayListHeightIsBig = False Then
            ' The list grows to 70 percent of the form height, for example 800 becomes 560.
            ' DayListHeightIsBig records the state, and the next double-click restores the saved
            ' DayListHeight.
            gbDayList.Height = Me.Height * 0.7
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub

    Private Sub fGrid_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        ' The grid switches to Hangul input on every cell entry; the comparison avoids setting the
        ' same mode again.
        If fGrid.ImeMode <> Windows.Forms.ImeMode.Hangul Then
            fGrid.ImeMode = Windows.Forms.ImeMode.Hangul
        End If
    End Sub

    Private Sub lbl현장명추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl현장명추가.Click

    End Sub

    ''' <summary>
    ''' The steps run in order: the base-info add permission is checked, a name is asked for, an
    ''' empty answer cancels, and an INSERT is built and run.
    ''' </summary>
    Private Sub lbl운송ID추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl운송ID추가.Click
        '   기능
        '   물류회사 추가처리

        '   헌법정신
        '   등록권한체크
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        '   변수선언
        Dim carCOMP_NAME As String = ""
        Dim stMsg As String = ""
        '
        carCOMP_NAME = InputBox("", "운송ID 추가")
        ' Cancelling the InputBox also returns "", so a cancel exits here.
        If carCOMP_NAME = "" Then Exit Sub

        Try
            stMsg = stMsg & "-- 변수 선언 시작                                                                 " & vbCrLf
            stMsg = stMsg & "DECLARE @운송ID명    NVARCHAR(50)                                                 " & vbCrLf
            ' The name is trimmed and its single quotes are doubled before it goes into the
            ' NVARCHAR(50) variable.
            stMsg = stMsg & "SET @운송ID명     = '" & carCOMP_NAME.Trim.Replace("'", "''") & "'                                         " & vbCrLf
            stMsg = stMsg & "INSERT INTO 운송CODE                                          " & vbCrLf
            stMsg = stMsg & "    (                                                         " & vbCrLf
            stMsg = stMsg & "      운송ID                                                  " & vbCrLf
            stMsg = stMsg & "     ,운송방법                                                " & vbCrLf
            stMsg = stMsg & "    )                                                         " & vbCrLf
            stMsg = stMsg & " VALUES                                                       " & vbCrLf
            stMsg = stMsg & "   (                                                          " & vbCrLf
            ' The new ID is the current maximum plus one. For example, a maximum of 7 gives 8, and
            ' on an empty table MAX is NULL, so ISNULL yields 1.
            stMsg = stMsg & "      ( SELECT ISNULL(MAX(운송ID)+1, 1 ) FROM 운송CODE )      " & vbCrLf
            stMsg = stMsg & "     ,@운송ID명                                               " & vbCrLf
            stMsg = stMsg & "   )                                                          " & vbCrLf
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        '
        Try
            ' RunQryInsert codes are handled as follows: 1 is reported as a duplicate name, 0 is
            ' success and reloads the combos so the new ID appears, -1 shows nothing, and any
            ' other code shows a generic stop message.
            Select Case RunQryInsert(stMsg)
                Case -1 'SQL문 오류

                Case 1
                    MessageBox.Show("이미 저장된 운송ID명입니다.", "저장오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Case 0
                    ' ComboSetup runs only after a successful save.
                    MessageBox.Show("운송ID명 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    '
                    Call ComboSetup()

                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This label only reloads the combo lists and adds no data.
    ''' </summary>
    Private Sub lbl배송물류코드추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl배송물류코드추가.Click
        Call ComboSetup()
    End Sub

End Class
