' Shows a sales summary for a chosen date range, read from a stored procedure, in a C1FlexGrid
' with grand totals, and can save it as an Excel file. The search button pulls a DataTable through
' GetData into the shared binding source and binds the grid. It then applies number formats,
' totals, column sizing and quantity-column visibility, in that order. Sorting, filtering and the
' total-position check box rerun SubTotalCalc, while the money-only check box reruns CheckVisible.
' Every date shortcut button moves the pickers and empties the grid, so a new search is needed
' before exporting.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid

Public Class fmClientGroupMech
    ''' <summary>
    ''' Holds the last query result. btnResult_Click fills it, and InitGrid detaches it when a date
    ''' button changes the range.
    ''' </summary>
    Dim bindingSource1 As New BindingSource

    ''' <summary>
    ''' Runs the stored procedure with both dates as 10-character strings, which exactly fits the
    ''' yyyy-MM-dd text the caller builds, and returns every row in a new table. The adapter opens
    ''' and closes the connection itself during Fill.
    ''' </summary>
    Public Function GetData(ByVal str시작일 As String, ByVal str종료일 As String) As System.Data.DataTable
        '1.데이터베이스 연결 생성
        Dim conn As New SqlConnection(SqlConnectString.ConnectionString)

        Dim SqlCmd As New SqlCommand("기간별업체별그룹별_매출현황", conn)
        SqlCmd.Connection = conn
        SqlCmd.CommandType = CommandType.StoredProcedure

        Dim param As SqlParameter

        '.Add
        param = New SqlParameter("@시작일", SqlDbType.NVarChar, 10)
        param.Direction = ParameterDirection.Input
        param.IsNullable = True
        param.Value = str시작일
        SqlCmd.Parameters.Add(param)

        '.Add
        param = New SqlParameter("@종료일", SqlDbType.NVarChar, 10)
        param.Direction = ParameterDirection.Input
        param.IsNullable = True
        param.Value = str종료일
        SqlCmd.Parameters.Add(param)

        'Data Adapter 생성
        Dim da As New SqlDataAdapter(SqlCmd)
        Dim dt As New DataTable
        ' The invariant locale makes the table's own string comparisons independent of the user's
        ' culture.
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        da.Fill(dt)

        Return dt
    End Function

    Private Sub fmGdsStockItemTermHistory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both resets run on every close, whatever triggered it.
        InitSendValue()
        InitReciveValue()
    End Sub

    Public Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '그리드 초기화
        GridStyleEnable(fGrid)
        ' Font name and size come from the registry and fall back to 굴림 and 9 when unset. The size
        ' is converted to Single for the Font constructor.
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9), Single))
        ' If this changes the value, chkSumPosTop_CheckedChanged runs SubTotalCalc on the
        ' still-empty grid. Totals therefore start above the data.
        chkSumPosTop.Checked = True
    End Sub

    Public Sub SetSendValue()

    End Sub

    '조회시작
    Public Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        Try
            '------------------------초기화------------------------------
            bindingSource1.Clear()
            bindingSource1.DataSource = Nothing
        Catch ex As Exception
        End Try

        Try
            '------------------------초기화------------------------------
            fGrid.DataSource = Nothing
        Catch ex As Exception
        End Try

        ' Keeping one row leaves only the fixed header, dropping rows and totals from the previous
        ' result before rebinding.
        fGrid.Rows.Count = 1

        fGrid.AutoGenerateColumns = True
        '-----------------------바인딩 소스 설정----------------------------
        bindingSource1.DataSource = GetData(Format(dtStart.Value, "yyyy-MM-dd"), Format(dtEnd.Value, "yyyy-MM-dd"))

        '-----------------------그리드 바인딩-------------------------------
        Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        fGrid.DataSource = bindingSource1

        '컬럼 집계관련
        SetDecFormat()
        SubTotalCalc()


        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()
        fGrid.Cols.Frozen = 3

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
        fGrid.Focus()
    End Sub

    '숫자천단위 포멧
    Private Sub SetDecFormat()
        ' Every column header is centred. Any column whose name contains 수량 or 금액 shows whole
        ' numbers with group separators (N0), so 1234567 appears as 1,234,567 in an en-US culture.
        ' With Option Compare Text, these InStr tests are case-insensitive.
        Dim col As Column
        For Each col In fGrid.Cols
            col.TextAlignFixed = TextAlignEnum.CenterCenter
            Try
                If InStr(col.Name, "수량") <> 0 Then
                    col.Format = "N0"
                End If
                If InStr(col.Name, "금액") <> 0 Then
                    col.Format = "N0"
                End If

            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Clears old totals first, so repeated calls from sort, filter and the check box do not stack
    ''' extra total rows. Each column whose name contains 수량 or 금액 gets a level-0 grand total
    ''' (groupOn -1), captioned by its kind.
    ''' </summary>
    Private Sub SubTotalCalc()
        fGrid.Subtotal(AggregateEnum.Clear)
        fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData

        '상단 집계
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        Dim col As Column
        For Each col In fGrid.Cols
            Try
                If InStr(col.Name, "수량") <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "수량합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try

            Try
                If InStr(col.Name, "금액") <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "금액합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        ' With totals above, the total is the first data row, and freezing one row keeps it in
        ' view while scrolling. When totals are below, nothing is frozen.
        If chkSumPosTop.Checked = True Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    '금액(단가/금액) 보여주기 확인
    Private Sub CheckVisible()
        ' Only 수량 columns are hidden or shown, and 금액 columns are left as they are. Because the
        ' export uses VisibleOnly, this also decides whether quantities are written to the file.
        If chkViewMoneyOnly.Checked = True Then
            Dim col As Column
            For Each col In fGrid.Cols
                Try
                    If InStr(col.Name, "수량") <> 0 Then
                        col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            '해제
            Dim col As Column
            For Each col In fGrid.Cols
                Try
                    If InStr(col.Name, "수량") <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If
    End Sub
    '분류 처리
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        ' Sorting moves rows, so totals are rebuilt after each sort.
        SubTotalCalc()
    End Sub

    '필터처리
    Private Sub fGrid_AfterFilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            ' Totals are rebuilt after each filter, and any error here is swallowed.
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    '엑셀내보내기
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' Permission is checked before anything else, so users without export rights never see the
        ' folder dialog.
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A count of 1 or less means only the header row is present.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btnResult.Focus()
            Exit Sub
        End If

        '엑셀로내보내기
        Dim dlg As New System.Windows.Forms.FolderBrowserDialog
        Dim dialogRet As DialogResult
        Dim strFileName As String

        dlg.ShowNewFolderButton = True

        dialogRet = dlg.ShowDialog()

        ' The name embeds the current picker dates in parentheses, joined by ~.
        strFileName = "거래처별_그룹별_매출집계표_(" & Format(dtStart.Value, "yyyy-MM-dd") & "~" & Format(dtEnd.Value, "yyyy-MM-dd") & ").XLSX"

        If dialogRet = Windows.Forms.DialogResult.OK Then
            Try
                '경로\파일명
                Dim strPath As String
                strPath = dlg.SelectedPath & "\" & strFileName.Trim
                ' Every * in the full path, folder included, becomes x, matching case-sensitively.
                strPath = Replace(strPath, "*", "x", 1, -1, CompareMethod.Binary)
                '엑셀로 익스포트(데이터만)
                fGrid.SaveExcel(strPath, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(strFileName & " 파일 저장성공..." & vbCrLf & vbCrLf & dlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlg = Nothing
            End Try
        End If

    End Sub

    '닫기
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    '금액(단가/금액) 보여주기 확인
    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    '합계 상/하단 보기 선택
    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub fGrid_OwnerDrawCell(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        ' Fixed header cells are skipped.
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Return
        Try
            ' With AboveData the grand total is row 1, just under the header. With BelowData it is
            ' the last row.
            If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
                If e.Row = 1 Then Return
            Else
                If e.Row = fGrid.Rows.Count - 1 Then Return
            End If

        Catch

        End Try
    End Sub

    Private Sub fmGdsStockItemTermHistory_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        fGrid.Focus()
    End Sub

    Private Sub fGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick

    End Sub

    '당일의 정보 조회
    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        dtStart.Value = Now
        dtEnd.Value = Now
        InitGrid(fGrid)
    End Sub
    '이전일
    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        ' Start moves one day back and end is set equal to it, so the range becomes a single day
        ' even if it spanned several. The grid is emptied so old results never sit under new
        ' dates.
        dtStart.Value = dtStart.Value.AddDays(-1)
        dtEnd.Value = dtStart.Value
        InitGrid(fGrid)
    End Sub
    '다음일
    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtStart.Value = dtStart.Value.AddDays(+1)
        dtEnd.Value = dtStart.Value
        InitGrid(fGrid)
    End Sub
    '금월
    Private Sub btnNowMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowMonth.Click
        ' Both ends are computed by DateFirstDayOfString and DateLastDayOfString from today's
        ' short-date text.
        dtStart.Value = DateFirstDayOfString(Now.ToShortDateString)
        dtEnd.Value = DateLastDayOfString(Now.ToShortDateString)
        InitGrid(fGrid)
    End Sub
    '이전월
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' End is derived from the new start, so both ends refer to the same month.
        dtStart.Value = DateFirstDayOfString(dtStart.Value.AddMonths(-1).ToShortDateString)
        dtEnd.Value = DateLastDayOfString(dtStart.Value.ToShortDateString)
        InitGrid(fGrid)
    End Sub
    '다음월
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtStart.Value = DateFirstDayOfString(dtStart.Value.AddMonths(+1).ToShortDateString)
        dtEnd.Value = DateLastDayOfString(dtStart.Value.ToShortDateString)
        InitGrid(fGrid)
    End Sub
    '금년
    Private Sub btnNowYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowYear.Click
        ' The year is taken as the first four characters of the short-date text, which matches a
        ' culture whose short date starts with a four-digit year. The end passes December 1 of
        ' that year to DateLastDayOfString.
        dtStart.Value = DateFirstDayOfString(Mid(Now.ToShortDateString, 1, 4) & "-01-01")
        dtEnd.Value = DateLastDayOfString(Mid(Now.ToShortDateString, 1, 4) & "-12-01")
        InitGrid(fGrid)
    End Sub
    '이전년
    Private Sub btnPrevYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevYear.Click
        ' Start moves to January 1 of the previous year. End is then built from the new start's
        ' year.
        dtStart.Value = DateFirstDayOfString(Mid(dtStart.Value.AddYears(-1).ToShortDateString, 1, 4) & "-01-01")
        dtEnd.Value = DateLastDayOfString(Mid(dtStart.Value.ToShortDateString, 1, 4) & "-12-01")
        InitGrid(fGrid)
    End Sub
    '다음년
    Private Sub btnNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextYear.Click
        dtStart.Value = DateFirstDayOfString(Mid(dtStart.Value.AddYears(+1).ToShortDateString, 1, 4) & "-01-01")
        dtEnd.Value = DateLastDayOfString(Mid(dtStart.Value.ToShortDateString, 1, 4) & "-12-01")
        InitGrid(fGrid)
    End Sub

    '초기화
    Private Sub InitGrid(ByRef g As C1.Win.C1FlexGrid.C1FlexGrid)
        ' Drops the binding source's table before detaching the grid, then trims the grid to the
        ' header row. Any error is ignored.
        Try
            bindingSource1.DataSource = Nothing
            g.DataSource = Nothing
            g.Rows.Count = 1
            g.Clear(ClearFlags.Content, 1, 0, g.Rows.Count - 1, g.Cols.Count - 1)
        Catch ex As Exception
        End Try
    End Sub
End Class
