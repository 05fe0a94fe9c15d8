' A Windows form that reports production-request detail lines for a chosen date range. The user
' picks a preset period in cbDayTerm or types dates into dtStart and dtEnd, then presses
' btnResult. That builds a SQL query, reads the rows into the in-memory table tbl and binds tbl to
' the C1FlexGrid fGrid. The last successful query text stays in QryStr, so btnPrint can hand the
' same query to the report form. Changing the period only clears the grid, and a new search
' empties tbl before refilling it.
Imports C1.Win.C1FlexGrid
Public Class fmSlipResultProductionRequest
    ''' <summary>
    ''' Holds the search result and is fGrid's DataSource once a search returns rows. Its column
    ''' names are the names InitGrid and fGrid_OwnerDrawCell look up on the grid.
    ''' </summary>
    Dim tbl As New DataTable("tbl")
    ''' <summary>
    ''' Counts the rows copied from the reader in the last successful search; it is reset to 0
    ''' before each fill.
    ''' </summary>
    Dim lpCnt As Int32

    ''' <summary>
    ''' Keeps the SQL of the last search. It is set to empty when a search finds nothing, and
    ''' btnPrint then does nothing.
    ''' </summary>
    Dim QryStr As String

    Private Sub SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Called once, from the Load handler. DataTable.Clear only removes rows, so the columns are
    ''' added here a single time.
    ''' </summary>
    Private Sub initDataTable()
        '------------------------------------------------------------------------
        '디비 구조와 동일한 데이터 테이블 생성
        '------------------------------------------------------------------------
        With tbl
            .Clear()
            ' The column order must match the positional argument order of tbl.Rows.Add in
            ' LoadDataToGrid, because values are matched by position, not by name.
            .Columns.Add("SLIP_DATE", GetType(String)) '일자
            .Columns.Add("DELIVERY_DATE", GetType(String)) '납품예정일
            .Columns.Add("CLIENT_NAME_COMPANY", GetType(String)) '거래처명
            .Columns.Add("SLIP_ID", GetType(String))
            .Columns.Add("GDS_CODE", GetType(String))
            .Columns.Add("GDS_NAME", GetType(String))
            .Columns.Add("GDS_TYPE_NAME", GetType(String))
            .Columns.Add("GDS_REQUEST_CNT", GetType(Decimal))
            .Columns.Add("GDS_COMPLETE_CNT", GetType(Decimal))
            .Columns.Add("GDS_UNIT_MEMO", GetType(String))

            ' Captions hold the display titles, kept apart from the column names that the grid
            ' code uses to find columns.
            .Columns("SLIP_DATE").Caption = "의뢰일자"
            .Columns("DELIVERY_DATE").Caption = "납품예정일"
            .Columns("CLIENT_NAME_COMPANY").Caption = "거래처명"
            .Columns("SLIP_ID").Caption = "전표번호"
            .Columns("GDS_CODE").Caption = "제품코드"
            .Columns("GDS_NAME").Caption = "제품명"
            .Columns("GDS_TYPE_NAME").Caption = "규격"
            .Columns("GDS_REQUEST_CNT").Caption = "의뢰수량"
            .Columns("GDS_COMPLETE_CNT").Caption = "현재생산량"
            .Columns("GDS_UNIT_MEMO").Caption = "메모"

        End With
    End Sub

    ''' <summary>
    ''' The named grid columns exist only after tbl is bound to the grid. For that reason
    ''' LoadDataToGrid calls this again after setting DataSource.
    ''' </summary>
    Private Sub InitGrid()
        '------------------------------------------------------------------------
        '그리드 초기설정
        '------------------------------------------------------------------------
        fGrid.Cols("SLIP_DATE").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("DELIVERY_DATE").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_NAME_COMPANY").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("SLIP_ID").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_CODE").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_NAME").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_TYPE_NAME").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_REQUEST_CNT").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_COMPLETE_CNT").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("GDS_UNIT_MEMO").TextAlignFixed = TextAlignEnum.CenterCenter

        ' N0 shows the requested quantity with thousands separators and no decimals, so 12500
        ' shows as 12,500.
        fGrid.Cols("GDS_REQUEST_CNT").Format = "N0"
        fGrid.SelectionMode = Global.C1.Win.C1FlexGrid.SelectionModeEnum.Row
    End Sub

    ''' <summary>
    ''' Unbinds and empties the grid, leaving one row for the header. It is called whenever the
    ''' period changes, so results from the old range are not shown under the new dates.
    ''' </summary>
    Private Sub InitClearListGrid()
        fGrid.DataSource = Nothing
        fGrid.Clear()
        fGrid.Rows.Count = 1
    End Sub

    ''' <summary>
    ''' Returns True only when rows were found and bound. The zero-row, failed-query and exception
    ''' paths all return False after showing a message.
    ''' </summary>
    Private Function LoadDataToGrid() As Boolean
        LoadDataToGrid = False
        QryStr = ""
        QryStr = QryStr & "SELECT                                                            " & vbNewLine
        ' DAY_TERM puts the selected range text into every row. It is not copied into tbl, so it
        ' only reaches whatever else runs QryStr, such as the report.
        QryStr = QryStr & "     '" & (dtStart.Value.ToShortDateString & " ~ " & dtEnd.Value.ToShortDateString) & "' AS DAY_TERM  " & vbNewLine
        QryStr = QryStr & "    ,B.SLIP_DATE                                                  " & vbNewLine
        QryStr = QryStr & "    ,B.DELIVERY_DATE                                              " & vbNewLine
        QryStr = QryStr & "    ,C.CLIENT_NAME_COMPANY                                        " & vbNewLine
        QryStr = QryStr & "    ,B.CLIENT_ID                                                  " & vbNewLine
        QryStr = QryStr & "    ,A.SLIP_ID                                                    " & vbNewLine
        QryStr = QryStr & "    ,A.SLIP_SUB_ID                                                " & vbNewLine
        QryStr = QryStr & "    ,D.GDS_CODE                                                   " & vbNewLine
        QryStr = QryStr & "    ,D.GDS_NAME                                                   " & vbNewLine
        QryStr = QryStr & "    ,E.GDS_TYPE_NAME                                              " & vbNewLine
        QryStr = QryStr & "    ,A.GDS_REQUEST_CNT                                            " & vbNewLine
        QryStr = QryStr & "    ,A.GDS_COMPLETE_CNT                                           " & vbNewLine
        QryStr = QryStr & "    ,A.GDS_UNIT_MEMO                                              " & vbNewLine
        QryStr = QryStr & "FROM                                                              " & vbNewLine
        ' Detail lines (A) drive the query, with the header (B), client (C), goods (D) and goods
        ' type (E) joined on. Because the WHERE clause tests B columns, detail lines with no
        ' matching header row drop out despite the LEFT JOIN.
        QryStr = QryStr & "    TBL_SLIP_PRODUCTION_REQUEST_SUB              A                " & vbNewLine
        QryStr = QryStr & "    LEFT JOIN TBL_SLIP_PRODUCTION_REQUEST_MAIN   B                " & vbNewLine
        QryStr = QryStr & "    ON A.SLIP_DATE = B.SLIP_DATE AND  A.SLIP_ID = B.SLIP_ID       " & vbNewLine
        QryStr = QryStr & "    LEFT JOIN TBL_CLIENT           C                              " & vbNewLine
        QryStr = QryStr & "    ON B.CLIENT_ID = C.CLIENT_ID                                  " & vbNewLine
        QryStr = QryStr & "    LEFT JOIN TBL_GDS              D                              " & vbNewLine
        QryStr = QryStr & "    ON A.GDS_CODE = D.GDS_CODE                                    " & vbNewLine
        QryStr = QryStr & "    LEFT JOIN TBL_GDS_TYPE         E                              " & vbNewLine
        QryStr = QryStr & "    ON D.GDS_TYPE_CODE = E.GDS_TYPE_CODE                          " & vbNewLine
        QryStr = QryStr & "WHERE                                                             " & vbNewLine
        ' The bounds are compared as text in the current culture's short date format, and both
        ' ends are inclusive. ToShortDateString also drops the time of day that some period
        ' presets leave on the picker values.
        QryStr = QryStr & "  ( B.SLIP_DATE  >=   '" & dtStart.Value.ToShortDateString & "'   " & vbNewLine
        QryStr = QryStr & "    AND                                                           " & vbNewLine
        QryStr = QryStr & "    B.SLIP_DATE  <=   '" & dtEnd.Value.ToShortDateString & "'     " & vbNewLine
        QryStr = QryStr & "    AND                                                           " & vbNewLine
        ' Only header rows with SLIP_DELETE_STATUS of 0 or 1 (or lower) are included.
        QryStr = QryStr & "    B.SLIP_DELETE_STATUS <  2 )                                   " & vbNewLine
        QryStr = QryStr & "ORDER BY                                                          " & vbNewLine
        QryStr = QryStr & "    A.SLIP_DATE DESC , A.SLIP_ID ,A.SLIP_SUB_ID                   " & vbNewLine
        System.Diagnostics.Debug.Print(QryStr)
        Try
            ' RunQrySelect fills the shared reader OleRdr. Case 0 still closes the reader, which
            ' shows the reader is open on both the 0 and 1 results.
            Select Case RunQrySelect(QryStr, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("검색된 결과가 없습니다.", "검색 결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    QryStr = ""
                Case 1
                    lpCnt = 0
                    Do Until OleRdr.Read = False
                        ' Both dates are reformatted as yyyy-MM-dd text to fit the String columns.
                        ' Every other value is passed through as read.
                        tbl.Rows.Add( _
                                                     Format(OleRdr("SLIP_DATE"), "yyyy-MM-dd") _
                                                    , Format(OleRdr("DELIVERY_DATE"), "yyyy-MM-dd") _
                                                    , OleRdr("CLIENT_NAME_COMPANY") _
                                                    , OleRdr("SLIP_ID") _
                                                    , OleRdr("GDS_CODE") _
                                                    , OleRdr("GDS_NAME") _
                                                    , OleRdr("GDS_TYPE_NAME") _
                                                    , OleRdr("GDS_REQUEST_CNT") _
                                                    , OleRdr("GDS_COMPLETE_CNT") _
                                                    , OleRdr("GDS_UNIT_MEMO") _
                                                    )
                        lpCnt += 1
                    Loop
                    OleRdr.Close()
                    ' Binding happens after the loop, so the grid is refreshed once rather than
                    ' once for every row added.
                    fGrid.DataSource = tbl

                    InitGrid()
                    ' Row 1 is the first data row, because row 0 is the header.
                    fGrid.Row = 1
                    LoadDataToGrid = True

                    Call SubTotalCalc()
                    fGrid.AutoSizeCols()
                    fGrid.Focus()
                Case (-1)
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub fmGdsStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                dtStart.Focus()
            Case Else

        End Select
    End Sub

    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        Call SubTotalCalc()
    End Sub

    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Return

        Try
            If fGrid.Cols(e.Col).Name = "GDS_REQUEST_CNT" OrElse fGrid.Cols(e.Col).Name = "GDS_COMPLETE_CNT" Then

                ' The cell value is compared through late binding. An empty or non-numeric value
                ' raises an exception, which the empty Catch swallows so the cell draws normally.
                If fGrid.Item(e.Row, e.Col) < 0 Then
                    ' Negative quantities are drawn with the CRITICAL1 style. If that style is not
                    ' defined on the grid, the lookup fails silently in the same Catch.
                    e.Style = fGrid.Styles("CRITICAL1")
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSaveXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' The export name ends with today's date in short date format, so exports made on
        ' different days do not share a name.
        SaveXls(fGrid, "기간별 생산의뢰서 집계표 " & Date.Today.ToShortDateString)
    End Sub

    Private Sub btnExti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExti.Click
        Me.Dispose()
    End Sub

    Private Sub fmSlipResultProductionRequest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub fmSlipResultProductionRequest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------
        '환경설정정보 로드후 설정
        '------------------------------------------------------------------------
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9)))
        ' Choosing index 0 raises SelectedIndexChanged when the index actually changes, which sets
        ' both pickers to today before any search.
        cbDayTerm.SelectedIndex = 0
        Try
        Catch ex As Exception
        End Try

        Try
            Call initDataTable()
        Catch ex As Exception
        End Try
        Try
            Call InitGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each preset writes dtStart and dtEnd directly. Setting them from code does not raise
    ''' Validated, so the choice is not forced back to custom.
    ''' </summary>
    Private Sub cbDayTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDayTerm.SelectedIndexChanged
        Call InitClearListGrid()

        '------------------------------------------------------------------------
        '(금 일 , 전 일 , 금 주 , 전 주 , 금 월 , 전 월 , 금 년 , 전 년 , 사용자 지정)
        '------------------------------------------------------------------------
        Select Case (cbDayTerm.SelectedIndex)
            Case 0
                '금 일
                dtStart.Value = CDate(Now.ToShortDateString())
                dtEnd.Value = CDate(Now.ToShortDateString())
            Case 1
                '전 일
                dtStart.Value = DateAdd(DateInterval.Day, -1, Now.Date)
                dtEnd.Value = DateAdd(DateInterval.Day, -1, Now.Date)
            Case 2
                '금 주
                Select Case Now.DayOfWeek
                    Case DayOfWeek.Monday '월요일
                        '이주 월요일, 
                        dtStart.Value = CDate(Now.ToShortDateString())
                    Case DayOfWeek.Tuesday '화요일 - 1
                        ' DateInterval.Weekday moves by whole calendar days here, so every case
                        ' lands on this week's Monday. For example, a Thursday minus 3 days gives
                        ' Monday. The time of day from Now is kept on the value.
                        dtStart.Value = DateAdd(DateInterval.Weekday, -1, Now)
                    Case DayOfWeek.Wednesday '수요일 - 2
                        dtStart.Value = DateAdd(DateInterval.Weekday, -2, Now)
                    Case DayOfWeek.Thursday '목요일 - 3
                        dtStart.Value = DateAdd(DateInterval.Weekday, -3, Now)
                    Case DayOfWeek.Friday '금요일 - 4
                        dtStart.Value = DateAdd(DateInterval.Weekday, -4, Now)
                    Case DayOfWeek.Saturday '토요일 - 5
                        dtStart.Value = DateAdd(DateInterval.Weekday, -5, Now)
                    Case DayOfWeek.Sunday '일요일 - 6
                        dtStart.Value = DateAdd(DateInterval.Weekday, -6, Now)
                End Select
                dtEnd.Value = CDate(Now.ToShortDateString())
            Case 3
                '전 주 - 7
                '월요일 '화요일 -1 '수요일 -2 '목요일 -3  '금요일 '--4    '토요일 '--5  ' 일요일 '--6
                '지금이 월요일 2014-01-20
                '전 주 2014-01-13 ~ 2014-01-19  ' 전주 월요일  넘어서 
                Select Case DateAdd(DateInterval.Weekday, -7, Now).DayOfWeek
                    Case DayOfWeek.Monday '월요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -7, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -1, Now)
                    Case DayOfWeek.Tuesday '화요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -8, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -2, Now)
                    Case DayOfWeek.Wednesday '수요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -9, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -3, Now)
                    Case DayOfWeek.Thursday '목요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -10, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -4, Now)
                    Case DayOfWeek.Friday '금요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -11, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -5, Now)
                    Case DayOfWeek.Saturday '토요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -12, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -6, Now)
                    Case DayOfWeek.Sunday '일요일
                        dtStart.Value = DateAdd(DateInterval.Weekday, -13, Now)
                        dtEnd.Value = DateAdd(DateInterval.Weekday, -7, Now)
                End Select
            Case 4
                '금 월 -- 2014 -01 -01 ~ 2014 -01 -31 
                dtStart.Value = CDate(Format(Now, "yyyy-MM-01"))
                ' The end date is the first day of next month minus one day. In a leap-year
                ' February this gives the 29th, with no table of month lengths needed.
                dtEnd.Value = DateAdd(DateInterval.Day, -1, CDate(Format(DateAdd(DateInterval.Month, 1, Now), "yyyy-MM-01")))
            Case 5
                '전월
                dtStart.Value = CDate(Format(DateAdd(DateInterval.Month, -1, Now), "yyyy-MM-01"))
                ' The start is the first day of the previous month. The end is the first day of
                ' the month after that, minus one day, which is the last day of the previous
                ' month.
                dtEnd.Value = DateAdd(DateInterval.Day, -1, CDate(Format(DateAdd(DateInterval.Month, 1, CDate(Format(DateAdd(DateInterval.Month, -1, Now), "yyyy-MM-01"))), "yyyy-MM-01")))
            Case 6
                '금년
                dtStart.Value = CDate(Format(Now, "yyyy-01-01"))
                dtEnd.Value = CDate(Format(Now, "yyyy-12-31"))
            Case 7
                '전년
                dtStart.Value = DateAdd(DateInterval.Year, -1, CDate(Format(Now, "yyyy-01-01")))
                dtEnd.Value = DateAdd(DateInterval.Year, -1, CDate(Format(Now, "yyyy-12-31")))
            ' The custom choice leaves both pickers as they are, so typed dates are used as
            ' entered.
            Case 8
                '사용자 지정
        End Select
    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' LoadDataToGrid only appends rows, so without this each search would add to the rows
        ' already shown. Because the grid is bound to tbl, clearing it also empties the grid.
        tbl.Clear() '데이터 리셋
        Call LoadDataToGrid()
    End Sub

    Private Sub dtStart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtStart.Validated
        ' Any edit that leaves a picker switches to the last combo item, the custom choice. Its
        ' change handler clears the grid but keeps the typed dates.
        cbDayTerm.SelectedIndex = cbDayTerm.Items.Count - 1
    End Sub

    Private Sub dtEnd_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtEnd.Validated
        cbDayTerm.SelectedIndex = cbDayTerm.Items.Count - 1
    End Sub

    Private Sub fGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' QryStr is empty before the first search and after a search that found nothing, so there
        ' is nothing to print.
        If QryStr = "" Then Return

        ' The report form reads ReportQuery and ReportName and runs the same SQL on its own. It
        ' therefore uses the date range of the last search, not the dates currently in the
        ' pickers.
        ReportQuery = QryStr
        ReportName = "기간별생산의뢰서집계표"
        Cursor.Current = Cursors.WaitCursor
        fmReport.ShowDialog()
    End Sub
End Class
