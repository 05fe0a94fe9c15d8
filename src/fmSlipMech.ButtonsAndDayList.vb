' Runs the sales slip form's daily slip list and the Save, Delete and Exit buttons. Changing the
' date reloads the day's slips into fGridDayList through the table adapter, and picking a row
' calls ReloadSlipData, which clears the editor, copies header fields from the list row and
' queries the slip's line items into fGrid with totals. Save and Delete check permissions, call
' SaveSlip or DeleteSlip, log to the employee history, then refresh the list and the editor. An
' empty lblSlipCode.Text marks a new slip and a filled one an existing slip. DayListHeightIsBig
' and DayListHeight let the Exit button shrink an enlarged day list before it closes the form.
Partial Public Class fmSlipMech
    Inherits System.Windows.Forms.Form

    '★★★★ 날짜목록 크기 조절 ★★★★

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' This moves focus off any control still being edited before the save checks and reads the form.
        btnSave.Focus()
        ' Validation runs before the permission check, so a user without rights still sees any
        ' input errors first.
        If Not InputDataOK() Then Exit Sub
        ' The slip code label is filled only when a slip was loaded from the day list, so a
        ' non-blank value chooses an update and a blank one a new insert.
        If Trim(lblSlipCode.Text) <> "" Then 'Edit
            If Not UserPermission.P_SLIP_매출_MOD Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If SaveSlip(EnumSaveType.TypeUpdateSave) = True Then
                Try
                    ' A failure while writing the history entry is swallowed, so it cannot turn a
                    ' completed save into an error; the log text uses ReciveValue1, not the label,
                    ' as the slip number.
                    Add_Emp_His(Uid, "매출전표_수정", "sale", "전표번호 ( " & ReciveValue1 & " ) 수정 성공")
                Catch ex As Exception

                End Try
                ' The list reload puts the first slip of the day into the editor, and SlipInit
                ' then clears it, so after a save the form is left blank for the next entry.
                Call ReloadDailyLIst()
                Call SlipInit()
                Call txtClientName.Focus()
            Else
            End If
        Else 'New 모드
            If Not UserPermission.P_SLIP_매출_ADD Then
                MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If SaveSlip(EnumSaveType.TypeNewSave) = True Then
                Try
                    Add_Emp_His(Uid, "매출전표_추가", "sale", "전표번호 ( " & ReciveValue1 & " ) 추가 성공")
                Catch ex As Exception

                End Try
                ' Same order as the update branch: reload the list, then clear the editor for a
                ' fresh slip.
                Call ReloadDailyLIst()
                Call SlipInit()
                Call txtClientName.Focus()
            Else
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If Not UserPermission.P_SLIP_매출_DEL Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        btnDelete.Focus()

        If lblSlipCode.Text = "" Then
            MessageBox.Show("삭제할 전표가 선택되지 않았습니다.", "전표 선택 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If lblSlipCode.Text = "" Then
            Exit Sub
        End If

        ' Button2 (Cancel) is the default, so pressing Enter on this warning does not delete; only
        ' an explicit OK continues.
        If MessageBox.Show("전표번호 : " & lblSlipCode.Text & " 를 삭제 하시겠습니까?" & vbCrLf & vbCrLf & _
                           "주 의 : 삭제 후에는 복구 되지 않습니다.!!!" & vbCrLf & vbCrLf & _
                           "주 의 : 삭제시 물품재고 및 미수금,미지급금의 변동있습니다!!!", _
                           "경고: 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        If DeleteSlip() = True Then
            Try
                Add_Emp_His(Uid, "매출전표_삭제", "sale", "전표번호 ( " & ReciveValue1 & " ) 삭제 성공")
            Catch ex As Exception

            End Try
            ' Here the editor is cleared before the list reload, so after a delete the form shows
            ' the first remaining slip of that day, or stays blank if none remain.
            Call SlipInit()
            Call ReloadDailyLIst()
            Call txtClientName.Focus()
            MessageBox.Show("삭제가 성공하였습니다.", "확인", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("삭제가 실패하였습니다. 관리자에게 문의하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' While the day list is enlarged, Exit only restores the height saved at load time; a
        ' second press closes the form.
        If DayListHeightIsBig = True Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            Me.Close()
        End If

    End Sub

    Private Sub fGridDayList_Click(sender As System.Object, e As System.EventArgs) Handles fGridDayList.Click
        ' Row 0 is the header, so only data rows (1 and up) load a slip.
        If fGridDayList.Row >= 1 Then
            ReloadSlipData(fGridDayList.Row)
        End If
    End Sub

    Private Sub dtSlipDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ' The day and month buttons only set dtSlipDate.Value and rely on this handler to refresh
        ' the list.
        Call ReloadDailyLIst()
    End Sub

    Private Sub btnPrevMonth_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevMonth.Click
        ' AddMonths clamps to the last valid day, so a 31st moved back into a 30-day month lands
        ' on the 30th.
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(sender As System.Object, e As System.EventArgs) Handles btnToDay.Click
        ' Now() carries a time of day, but the list query uses only the yyyy-MM-dd part, so the
        ' time does not change which slips appear.
        dtSlipDate.Value = Now()
    End Sub

    Private Sub btnNextDay_Click(sender As System.Object, e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(sender As System.Object, e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub

    Private Sub fGridDayList_AfterRowColChange(sender As System.Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Try
            ' The editor is cleared first, so it ends up empty whenever no valid new row is loaded
            ' or the load throws.
            Call SlipInit()
            Dim Flag As Object
            ' A slip loads only when both the old and new selections are valid; a change that
            ' starts from no valid selection just leaves the editor cleared.
            If (e.OldRange.IsValid AndAlso e.NewRange.IsValid) Then
                Call ReloadSlipData(e.NewRange.r1)
                Flag = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblSlipCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblSlipCode.TextChanged

    End Sub


    Private Sub SlipModeStatus(ByVal st As SlipEditStatType)

    End Sub


    Private Sub SlipInit()
        Dim Flag As Object = False
        ' Cutting to one row keeps only the header; clearing UserData then drops any per-cell data
        ' left on it.
        fGrid.Rows.Count = 1
        Call fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.UserData)
        ' The single blank row is where ReloadSlipDetail writes its first item, and it remains the
        ' entry row for a new slip.
        Call fGrid.Rows.Add()
        lblSlipCode.Text = ""
        txtClientName.Text = ""
        lblClientCode.Text = ""
        lblDcRate.Text = ""
        cbo배송물류코드.SelectedIndex = 0
        txt배송물류값.Value = 0
        txtProductionRequest.Text = ""
        txtSlipMemo1.Text = ""
        c1lblCurrentMisu.Value = 0
        c1lblSlipTotal.Value = 0
        c1lblSlipGrandTotal.Value = 0
        c1lblSlipTax.Value = 0
        txtClientName.Enabled = True
        lbl작성일시.Text = ""
        lbl수정일시.Text = ""
    End Sub

    Private Sub fmSlipMech_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both grids use the same registry font keys, defaulting to 굴림 at size 9, so the list and
        ' the detail grid always match.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9)))

        ' Each print option mirrors a registry flag: only the exact string "1" checks the box, and
        ' a missing key reads as "0".
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0") = "1" Then
            chkAutoPrint.Checked = True
        Else
            chkAutoPrint.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMECH", "0") = "1" Then
            chkPrintPreview.Checked = True
        Else
            chkPrintPreview.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT단가", "0") = "1" Then
            chkPrint단가.Checked = True
        Else
            chkPrint단가.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT소계", "0") = "1" Then
            chkPrint소계.Checked = True
        Else
            chkPrint소계.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계", "0") = "1" Then
            chkPrint합계별도.Checked = True
        Else
            chkPrint합계별도.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT합계포함", "0") = "1" Then
            chkPrint합계포함.Checked = True
        Else
            chkPrint합계포함.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스인쇄", "0") = "1" Then
            chkPrint박스인쇄.Checked = True
        Else
            chkPrint박스인쇄.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_PRINT박스잔량인쇄", "0") = "1" Then
            chkPrint박스잔량인쇄.Checked = True
        Else
            chkPrint박스잔량인쇄.Checked = False
        End If

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_LASTUNITPRICE", "0") = "1" Then
            chkLastUnitPrice.Checked = True
        Else
            chkLastUnitPrice.Checked = False
        End If

        ' The connection string has to be set before the first Fill in ReloadDailyLIst;
        ' ClearBeforeFill makes each date replace the previous rows rather than add to them.
        Me.일매출리스트TableAdapter.ClearBeforeFill = True
        Me.일매출리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        Call ComboSetup()
        Call ReloadDailyLIst()
        Call fGridDayList.BringToFront()

        '★★★★ 날짜목록 크기 조절 ★★★★
        DayListHeightIsBig = False
        ' Captured after the form has loaded, this is the height btnExit restores when the list
        ' has been enlarged.
        DayListHeight = gbDayList.Height
    End Sub

    Private Sub ReloadDailyLIst()

        Try
            ' The date goes to the query as a yyyy-MM-dd string, so the whole calendar day is
            ' listed regardless of the picker's time part.
            Me.일매출리스트TableAdapter.Fill(Me.LightERPDataSet.일매출리스트, Format(dtSlipDate.Value, "yyyy-MM-dd").ToString)
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()

            ' More than one row means at least one slip beyond the header, and the first slip is
            ' shown automatically.
            If fGridDayList.Rows.Count > 1 Then
                ReloadSlipData(1)
            Else
                Call SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
            ' The cached table is emptied so the list does not keep showing the previous date's
            ' slips after a failed load.
            Me.LightERPDataSet.일매출리스트.Clear()
            Call SlipInit()
            MessageBox.Show("매출전표 목록 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Row numbers are redrawn whether the fill worked or failed.
            Call GridNumbering(fGridDayList)
        End Try

    End Sub

    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        ' Header must load before detail because ReloadSlipDetail prices each item with
        ' lblDcRate.Text, which ReloadSlipHeader sets.
        Call SlipInit()
        Try
            Call ReloadSlipHeader(RowNum)
            ' If the list cell holds DBNull, the conversion to String throws; the catch leaves the
            ' editor cleared.
            Call ReloadSlipDetail(fGridDayList.Item(RowNum, "전표번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub ReloadMisuMiju(ByVal ClientNo As String)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            ' Each DBNull cell becomes an empty string, so labels never show the literal DBNull
            ' text.
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "전표번호")), "", fGridDayList.Item(RowNum, "전표번호"))
            txtClientName.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체명")), "", fGridDayList.Item(RowNum, "업체명"))
            lblClientCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "업체코드")), "", fGridDayList.Item(RowNum, "업체코드"))

            ' Date labels have their own handlers, so a value that cannot be formatted blanks only
            ' that label and the remaining header fields still load.
            Try
                lbl작성일시.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "작성일시")), "", Format(fGridDayList.Item(RowNum, "작성일시"), "yyyy-MM-dd HH:mm:ss"))
            Catch ex As Exception
                lbl작성일시.Text = ""
            End Try

            Try
                lbl수정일시.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "수정일시")), "", Format(fGridDayList.Item(RowNum, "수정일시"), "yyyy-MM-dd HH:mm:ss"))
            Catch ex As Exception
                lbl수정일시.Text = ""
            End Try
            ' A DBNull shipping code selects "-1"; which item that shows depends on how ComboSetup
            ' filled the combo.
            cbo배송물류코드.SelectedValue = IIf(IsDBNull(fGridDayList.Item(RowNum, "배송물류CODE")), "-1", fGridDayList.Item(RowNum, "배송물류CODE"))
            txt배송물류값.Value = IIf(IsDBNull(fGridDayList.Item(RowNum, "배송물류값")), 0, fGridDayList.Item(RowNum, "배송물류값"))
            txtProductionRequest.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "생산의뢰전표번호")), "", fGridDayList.Item(RowNum, "생산의뢰전표번호"))
            txtSlipMemo1.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "output_bill_remark")), "", fGridDayList.Item(RowNum, "output_bill_remark"))
            ' The client's discount rate is stored on the form so the detail load can compute each
            ' item's discounted unit price.
            lblDcRate.Text = GetClientDcRate(lblClientCode.Text)
            Call ReloadMisuMiju(fGridDayList.Item(RowNum, "업체코드"))
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim SQLstring As String

        SQLstring = "SELECT                                                            " & vbCrLf
        SQLstring += "	  [sale-sub].[sale no]               AS 전표번호        " & vbCrLf
        SQLstring += "	, [sale-sub].subkey                  AS SUBKEY          " & vbCrLf
        SQLstring += "	, [sale-sub].code                    AS 품목코드        " & vbCrLf
        SQLstring += "	, 품목코드.품명                      AS 품명            " & vbCrLf
        SQLstring += "	, 품목코드.[U/P]                     AS UP              " & vbCrLf
        SQLstring += "	, [sale-sub].수량                    AS 수량            " & vbCrLf
        SQLstring += "	, [sale-sub].단가                    AS 단가            " & vbCrLf
        SQLstring += "	, isnull([sale-sub].기본할인단가,0)  AS 기본할인단가    " & vbCrLf
        SQLstring += "	, [sale-sub].수량 * [sale-sub].단가  AS 소계            " & vbCrLf
        SQLstring += "	, [sale-sub].remarks                 AS 내부비고        " & vbCrLf
        SQLstring += "	, [sale-sub].output_remarks          AS 출력비고        " & vbCrLf
        SQLstring += "FROM                                                     " & vbCrLf
        ' The left outer join keeps line items whose code has no 품목코드 row; their 품명 and UP come
        ' back null.
        SQLstring += "	[sale-sub] LEFT OUTER JOIN 품목코드                     " & vbCrLf
        SQLstring += "	ON [sale-sub].code = 품목코드.품목코드                  " & vbCrLf
        SQLstring += "WHERE                                                    " & vbCrLf
        ' Doubling single quotes keeps a slip number containing an apostrophe inside the SQL
        ' string literal.
        SQLstring = SQLstring & "  [sale-sub].[sale no] = '" & Replace(SlipNo, "'", "''") & "'                " & vbCrLf
        SQLstring += "ORDER BY [sale-sub].subkey                               " & vbCrLf

        Try
            fGrid.AutoResize = True
            Select Case RunQrySelect(SQLstring, OleRdr)
                Case 0
                    OleRdr.Close()      '--읽을 행이 없을때. 0리턴
                Case 1
                    Do Until Not OleRdr.Read()      '-- 성공적으로 읽음.(1리턴)
                        ' Each read fills the current last row and then adds a new blank one, so
                        ' three items give header, three filled rows and one empty row for entry.
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr.Item("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "전표번호") = OleRdr.Item("전표번호")
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "up") = OleRdr.Item("UP")
                        ' The discounted price comes from the item's current UP and the client's
                        ' rate rather than from the saved line, with a null UP counted as 0.
                        fGrid.Item(fGrid.Rows.Count - 1, "기본할인단가") = CalcDcRateToMoney(IIf(IsDBNull(OleRdr.Item("UP")), 0, OleRdr.Item("UP")), lblDcRate.Text)
                        fGrid.Item(fGrid.Rows.Count - 1, "수량") = OleRdr.Item("수량")
                        fGrid.Item(fGrid.Rows.Count - 1, "단가") = OleRdr.Item("단가")
                        fGrid.Item(fGrid.Rows.Count - 1, "소계") = OleRdr.Item("소계")
                        fGrid.Item(fGrid.Rows.Count - 1, "내부비고") = OleRdr.Item("내부비고")
                        fGrid.Item(fGrid.Rows.Count - 1, "출력비고") = OleRdr.Item("출력비고")
                        fGrid.Rows.Add()
                    Loop
                    Call GridNumbering(fGrid)
                    OleRdr.Close()

                    ' The grand total adds 10% tax to the sum of 소계: a 50,000 subtotal gives
                    ' 55,000, and the tax shown is the 5,000 difference.
                    c1lblSlipTotal.Value = CalcColSum(fGrid, fGrid.Cols("소계").Index)
                    c1lblSlipGrandTotal.Value = c1lblSlipTotal.Value * 1.1
                    c1lblSlipTax.Value = c1lblSlipGrandTotal.Value - c1lblSlipTotal.Value
                Case -1     '----데이터 삽입등 실패시 사용
                    OleRdr.Close()
                    MessageBox.Show("매출전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else   '----다른 오류있을때 -2 리턴
                    OleRdr.Close()
                    MessageBox.Show("매출전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            ' An exception shows the generic failure message first, then the raw exception text in
            ' a second box.
            MessageBox.Show("매출전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)

        Finally

        End Try

    End Sub

End Class
