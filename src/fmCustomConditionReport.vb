' Builds and runs ad-hoc reports over nine kinds of business slips. The job picked in cboSelectJob
' chooses a fixed SELECT from MakeSqlSelect. MakeSqlWhere adds a date range from dtStart and
' dtEnd, the rows of grdCondition and an ORDER BY, and richSql shows that text live as inputs
' change. btnResult_Click joins the two parts, fills a DataTable through GetData and binds it to
' grdResult via bindingSource1, then formats numeric columns, adds a grand-total row and hides
' 서브키. Double-clicking a result row hands its date, slip number and sub key to shared values and
' opens the matching slip screen on fmMain, while four condition presets are kept in the registry
' as tag-delimited text whose job index is the position in the job list.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class fmCustomConditionReport
    ''' <summary>
    ''' Prefix of the window caption; the job-change handler appends " - " and the selected job's
    ''' LongName, e.g. 조건조회보고서 - 매입(구매).
    ''' </summary>
    Private fmTitleString As String = "조건조회보고서"
    Private isFirst As Boolean = True
    ''' <summary>
    ''' Holds the last full query built by btnResult_Click: the SELECT text, the literal Where, then
    ''' MakeSqlWhere's text.
    ''' </summary>
    Private QrySql As String = ""
    ''' <summary>
    ''' Loop counter shared by both row loops in MakeSqlWhere; being a field rather than a local, it
    ''' keeps its last value after each loop ends.
    ''' </summary>
    Public lp As Integer
    ''' <summary>
    ''' Sits between the DataTable from GetData and grdResult; btnResult_Click and InitGrid set its
    ''' DataSource to Nothing before the grid is rebound or reset.
    ''' </summary>
    Private bindingSource1 As New System.Windows.Forms.BindingSource()
    Public Sub New()

        ' 이 호출은 디자이너에서 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    ''' <summary>
    ''' Runs a query text and returns every row as a DataTable; SqlDataAdapter.Fill opens the closed
    ''' connection itself and closes it again, so no Open call is needed here. Any SQL or connection
    ''' error propagates to the caller, where btnResult_Click shows it in a message box.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        ' A new connection and command are created on each call from
        ' SqlConnectString.ConnectionString; nothing is kept between reports.
        Dim conn As New SqlConnection(SqlConnectString.ConnectionString)
        Dim cmd As New SqlCommand(sqlCommand, conn)
        Dim da As New SqlDataAdapter()
        da.SelectCommand = cmd
        Dim table As New DataTable()
        ' The invariant culture makes the table's own string comparisons, sorting and filtering
        ' independent of the user's regional settings.
        table.Locale = Globalization.CultureInfo.InvariantCulture
        da.Fill(table)
        Return table
    End Function

    ''' <summary>
    ''' Sets up the job combo, the field choices, the SQL preview, the result grid font and the
    ''' preset titles when the form opens.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each entry is (display text, value); only 매입 differs, shown as 매입(구매) but keyed 매입. The
        ' value is what every Select Case in this form tests, and the list position is what
        ' presets store as jobindex, so reordering these entries changes the meaning of presets
        ' already saved.
        Dim aJob As ArrayList = New ArrayList()
        With aJob
            .Add(New ClsJobList("생산의뢰", "생산의뢰"))
            .Add(New ClsJobList("생산완료", "생산완료"))
            .Add(New ClsJobList("구매발주", "구매발주"))
            .Add(New ClsJobList("매입(구매)", "매입"))
            .Add(New ClsJobList("매출", "매출"))
            .Add(New ClsJobList("반품", "반품"))
            .Add(New ClsJobList("입금", "입금"))
            .Add(New ClsJobList("출금", "출금"))
            .Add(New ClsJobList("배송물류", "배송물류"))
        End With
        ' LongName is displayed and ShortName becomes SelectedValue, which MakeSqlSelect,
        ' MakeSqlWhere and the other handlers read through SelectedValue.ToString.
        With Me.cboSelectJob
            .DataSource = aJob
            .DisplayMember = "LongName"
            .ValueMember = "ShortName"
            .SelectedIndex = 0
        End With

        ' A general field list for the first display; the job-change handler replaces it with the
        ' list for the selected job whenever the selection changes.
        grdCondition.Cols("필드").ComboList = "전표번호|서브키|작성일자|작성일시|업체코드|업체명|현장명|담당전화|납기|품목코드|품명|수량|작성자|내역비고"

        ' Shows the WHERE and ORDER BY text for the first job and the current dates before any
        ' query has been run.
        Me.richSql.Text = MakeSqlWhere(Me.cboSelectJob.SelectedValue.ToString)

        ' Font name and size are read with Reg_Get_Value under the application's key, with 굴림 and
        ' 9 passed as the default arguments.
        Me.grdResult.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        ' Fills the four preset title boxes from the registry slots.
        LoadCondtionReg()
    End Sub


    ''' <summary>
    ''' Resets the form for a new job: clears condition values and results, narrows the field
    ''' choices to the aliases that job's outer SELECT exposes, and rebuilds the preview. Because
    ''' MakeSqlWhere filters and sorts on those aliases, any field offered here must exist in the
    ''' matching MakeSqlSelect branch.
    ''' </summary>
    Private Sub cboSelectJob_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectJob.SelectedIndexChanged
        ' SelectedItem is typed Object, so reading LongName is a late-bound call on the ClsJobList
        ' item.
        Me.Text = fmTitleString & " - " & cboSelectJob.SelectedItem.LongName.ToString

        ' Only row 1 onward is cleared, so the header row holding the column titles 필드, 조건, 조건값
        ' and 정렬 remains.
        InitClearGrid(grdCondition)
        ' Results from the previous job no longer match the new SELECT, so the result grid is
        ' unbound and emptied.
        InitGrid(grdResult)
        ' Each list is a "|"-separated C1FlexGrid ComboList; the Case keys are ShortName values,
        ' so 매입 rather than 매입(구매).
        Select Case cboSelectJob.SelectedValue.ToString
            Case "생산의뢰"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|현장명|담당전화|납기|품목코드|품명|수량|작성자|내역비고"
            Case "생산완료"
                grdCondition.Cols("필드").ComboList = "전표번호|생산의뢰번호|부서ID|부서명|품목코드|품명|의뢰량|생산량|특이사항|비고"
            Case "구매발주"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|현장명|배송지|납기|작성자|품목코드|품명|수량|내역비고"
            Case "매입"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|전표비고|아이템|계정|그룹|품목코드|품명|수량|단가|합계|내역비고"
            Case "매출"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|현장명|담당자|전표비고|아이템|계정|그룹|품목코드|품명|수량|단가|합계|내부비고|출력비고"
            Case "반품"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|전표비고|아이템|계정|그룹|반품코드|반품종류|품목코드|품명|수량|단가|합계|비고"
            Case "입금"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|전표비고|종류ID|종류명|금액|만기일|은행|지점|발행자|어음번호"
            Case "출금"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|전표비고|종류ID|종류명|금액|어음번호"
            Case "배송물류"
                grdCondition.Cols("필드").ComboList = "전표번호|업체코드|업체명|배송물류CODE|배송물류코드명|배송물류값"
        End Select
        ' Rebuilt after the field list so the preview shows the new job's date column and default
        ' sort.
        Me.richSql.Text = MakeSqlWhere(Me.cboSelectJob.SelectedValue.ToString)
    End Sub

    ''' <summary>
    ''' One handler serves both pickers, so a change to either end of the range refreshes the
    ''' preview at once.
    ''' </summary>
    Private Sub dtStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtEnd.ValueChanged, dtStart.ValueChanged
        Me.richSql.Text = MakeSqlWhere(Me.cboSelectJob.SelectedValue.ToString)
    End Sub

    ''' <summary>
    ''' Every edit of a condition cell rebuilds the preview; rows still missing a part are skipped
    ''' by MakeSqlWhere, so partial input never reaches the text.
    ''' </summary>
    Private Sub grdCondition_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdCondition.CellChanged
        Me.richSql.Text = MakeSqlWhere(Me.cboSelectJob.SelectedValue.ToString)
    End Sub

    ''' <summary>
    ''' Empties cell contents from row 1 to the last row across all columns, keeping the row count
    ''' and the header row; any exception from the clear is ignored.
    ''' </summary>
    Private Sub InitClearGrid(ByRef g As C1.Win.C1FlexGrid.C1FlexGrid)
        Try
            g.Clear(C1.Win.C1FlexGrid.ClearFlags.Content, 1, 0, g.Rows.Count - 1, g.Cols.Count - 1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unbinds a grid and shrinks it to its header row; both the binding source and the grid are
    ''' detached first so the row count can be set directly. Exceptions are ignored.
    ''' </summary>
    Private Sub InitGrid(ByRef g As C1.Win.C1FlexGrid.C1FlexGrid)
        Try
            Me.bindingSource1.DataSource = Nothing
            g.DataSource = Nothing
            g.Rows.Count = 1
            g.Clear(C1.Win.C1FlexGrid.ClearFlags.Content, 1, 0, g.Rows.Count - 1, g.Cols.Count - 1)
        Catch ex As Exception

        End Try
    End Sub
    'quickly change datefrom and dateto
    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' Both ends become the current moment; each assignment fires the pickers' ValueChanged
        ' handler, which refreshes the preview, and the results are cleared because they no longer
        ' match the range.
        dtStart.Value = Now()
        dtEnd.Value = Now()
        InitGrid(grdResult)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        ' Steps the start back one day and collapses the range to that single day, e.g. a range of
        ' the 10th to the 20th becomes the 9th alone; the end is copied from the start after it
        ' has moved.
        dtStart.Value = dtStart.Value.AddDays(-1)
        dtEnd.Value = dtStart.Value
        InitGrid(grdResult)
    End Sub
    Private Sub btnNextDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        ' Same as the previous-day button in the other direction: a range of the 10th to the 20th
        ' becomes the 11th alone.
        dtStart.Value = dtStart.Value.AddDays(1)
        dtEnd.Value = dtStart.Value
        InitGrid(grdResult)
    End Sub

    Private Sub btnNowMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNowMonth.Click
        ' Both bounds come from the DateFirstDayOfString and DateLastDayOfString helpers applied
        ' to today's short-date text, and CDate turns their string results back into dates.
        dtStart.Value = CDate(DateFirstDayOfString(Now.ToShortDateString))
        dtEnd.Value = CDate(DateLastDayOfString(Now.ToShortDateString))
        InitGrid(grdResult)
    End Sub

    Private Sub btnPrevMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        ' The start is computed first from the start date one month back; the end is then derived
        ' from the already moved start, so the order of these two assignments matters.
        dtStart.Value = CDate(DateFirstDayOfString(dtStart.Value.AddMonths(-1).ToShortDateString))
        dtEnd.Value = CDate(DateLastDayOfString(dtStart.Value.ToShortDateString))
        InitGrid(grdResult)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        ' Mirrors the previous-month button one month forward, again deriving the end from the
        ' moved start.
        dtStart.Value = CDate(DateFirstDayOfString(dtStart.Value.AddMonths(1).ToShortDateString))
        dtEnd.Value = CDate(DateLastDayOfString(dtStart.Value.ToShortDateString))
        InitGrid(grdResult)
    End Sub
    Private Sub btnNowYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNowYear.Click
        ' Mid takes the first four characters of the short-date text as the year, so this relies
        ' on a year-first short date format such as yyyy-MM-dd; that year is joined with -01-01
        ' and -12-01 before the two helpers are called.
        dtStart.Value = CDate(DateFirstDayOfString(Mid(Now.ToShortDateString, 1, 4) & "-01-01"))
        dtEnd.Value = CDate(DateLastDayOfString(Mid(Now.ToShortDateString, 1, 4) & "-12-01"))
        InitGrid(grdResult)
    End Sub

    Private Sub btnPrevYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevYear.Click
        ' The year is taken from the start moved back one year, and the end reuses the year of the
        ' new start, so both bounds fall within one year.
        dtStart.Value = CDate(DateFirstDayOfString(Mid(dtStart.Value.AddYears(-1).ToShortDateString, 1, 4) & "-01-01"))
        dtEnd.Value = CDate(DateLastDayOfString(Mid(dtStart.Value.ToShortDateString, 1, 4) & "-12-01"))
        InitGrid(grdResult)
    End Sub

    Private Sub btnNextYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextYear.Click
        ' Same as the previous-year button, one year forward.
        dtStart.Value = CDate(DateFirstDayOfString(Mid(dtStart.Value.AddYears(1).ToShortDateString, 1, 4) & "-01-01"))
        dtEnd.Value = CDate(DateLastDayOfString(Mid(dtStart.Value.ToShortDateString, 1, 4) & "-12-01"))
        InitGrid(grdResult)
    End Sub


    ''' <summary>
    ''' Validates the range, runs the report and lays out the result. The range must run forward and
    ''' touch at most twelve calendar months; any exception from building, running or binding the
    ''' query is reported in a message box.
    ''' </summary>
    Private Sub btnResult_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResult.Click
        Dim msg As Object, monthdiff As Integer
        If dtStart.Value.Date > dtEnd.Value.Date Then
            msg = "시작일이 종료일보다 클 수 없습니다." & vbNewLine
            MessageBox.Show(msg, "기간 지정 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' DateDiff with DateInterval.Month counts month boundaries crossed and ignores days:
            ' January 1 to December 31 of one year gives 11 and passes, while January 1 to January
            ' 1 of the next year gives 12 and is refused.
            monthdiff = DateDiff(DateInterval.Month, dtStart.Value.Date, dtEnd.Value.Date)
            ' Eleven is the largest month difference accepted, so a span from any day of one month
            ' to any day eleven months later is allowed.
            If monthdiff > 11 Then
                msg = "조회기간이 너무 장기간입니다." & vbNewLine
                msg = msg + "최장 조회기간은 1년입니다." & vbNewLine
                MessageBox.Show(msg, "기간 지정 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Try

                    ' MakeSqlSelect's text ends in the derived-table alias and a line break, so
                    ' the literal Where can follow it; MakeSqlWhere then supplies the date test,
                    ' the grid conditions and ORDER BY, in that order.
                    QrySql = MakeSqlSelect(Me.cboSelectJob.SelectedValue.ToString) + "Where" & vbNewLine + MakeSqlWhere(Me.cboSelectJob.SelectedValue.ToString)
                    ' Debug.Print writes only in debug builds.
                    Debug.Print(QrySql)
                    ' The old table is detached from both the binding source and the grid before
                    ' the rows are reset, so the grid is not bound while its row count changes.
                    Me.bindingSource1.DataSource = Nothing
                    grdResult.DataSource = Nothing
                    grdResult.Rows.Count = 1
                    ' Columns are generated from the DataTable, so their names are the SELECT
                    ' aliases that SetDataFormat, SubTotalCalc, HideSubkeyCols and the
                    ' double-click handler look up.
                    grdResult.AutoGenerateColumns = True
                    ' GetData returns the whole result before the grid is rebound; if it throws,
                    ' the catch shows the message and the grid stays empty with only its header
                    ' row.
                    Me.bindingSource1.DataSource = GetData(QrySql)
                    Me.Cursor = Cursors.WaitCursor
                    Me.Panel1.Enabled = False

                    ' Binding must come before formatting and totals, since those walk the
                    ' generated columns and insert a row into the bound grid.
                    grdResult.DataSource = Me.bindingSource1

                    ' Formats and the total row are in place before AutoSizeCols, so column widths
                    ' are measured on the formatted numbers, the total row included.
                    SetDataFormat()
                    SubTotalCalc()
                    grdResult.AutoResize = True
                    grdResult.AutoSizeCols()

                    Me.Cursor = Cursors.Default
                    Me.Panel1.Enabled = True

                    ' Runs after resizing so 서브키 stays out of view; the column remains in the data
                    ' because the double-click handler reads it.
                    HideSubkeyCols()
                Catch ex As Exception
                    MessageBox.Show("-- 에러 --" & vbNewLine & ex.Message & vbNewLine & "-- 관리자에게 문의하세요. --")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grand-total row of grdResult. It runs after every query and again after
    ''' sorting, filtering or toggling chkSumPosTop, so it removes old totals before adding new
    ''' ones.
    ''' </summary>
    Private Sub SubTotalCalc()
        ' The checkbox chooses whether the total row goes above or below the data.
        If Me.chkSumPosTop.Checked = True Then
            Me.grdResult.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            Me.grdResult.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Clearing existing subtotal rows first keeps repeated calls from stacking several total
        ' rows.
        Me.grdResult.Subtotal(AggregateEnum.Clear)

        Dim ThisColumn As Column
        For Each ThisColumn In grdResult.Cols
            Try
                ' A column is summed when its name contains any of 수량, 의뢰량, 생산량, 합계 or 금액, or
                ' contains 배송물류값; e.g. in 매출, 수량 and 합계 are summed while 단가 is not, and in 배송물류
                ' only 배송물류값 is.
                If Not ((InStr(ThisColumn.Name, "수량", CompareMethod.Text) = 0) AndAlso (InStr(ThisColumn.Name, "의뢰량", CompareMethod.Text) = 0) AndAlso (InStr(ThisColumn.Name, "생산량", CompareMethod.Text) = 0) AndAlso (InStr(ThisColumn.Name, "합계", CompareMethod.Text) = 0) AndAlso (InStr(ThisColumn.Name, "금액", CompareMethod.Text) = 0)) OrElse (InStr(ThisColumn.Name, "배송물류값", CompareMethod.Text) <> 0) Then
                    ' groupOn -1 produces a single grand-total row captioned 소계, and each
                    ' qualifying column adds its sum to that row.
                    Me.grdResult.Subtotal(AggregateEnum.Sum, 0, -1, ThisColumn.Index, "소계")
                End If
            Catch ex As Exception
                ' A column whose total fails is skipped and the loop goes on with the next column.
                Debug.Print("집계 오류")
            End Try
        Next

        ' With the total above the data, freezing one scrollable row keeps it in view while the
        ' data scrolls beneath it.
        If Me.chkSumPosTop.Checked Then
            Me.grdResult.Rows.Frozen = 1
        Else
            Me.grdResult.Rows.Frozen = 0
        End If

        If grdResult.SubtotalPosition = SubtotalPositionEnum.AboveData Then
            GridNumbering2(grdResult, 2)
        Else
            GridNumbering2(grdResult, 1)
        End If

    End Sub

    ''' <summary>
    ''' Sets display formats on result columns by name: N1 shows one decimal with thousands
    ''' separators and N0 none, e.g. 1234.56 shows as 1,234.6 under N1 and 1,235 under N0. Errors on
    ''' one column are printed and the loop continues.
    ''' </summary>
    Private Sub SetDataFormat()
        Dim ThisColumn As Column
        For Each ThisColumn In grdResult.Cols
            Try
                Select Case cboSelectJob.SelectedValue.ToString
                    ' In 매입, 단가 and 합계 keep one decimal and 수량 shows none.
                    Case "매입"

                        If InStr(ThisColumn.Name, "단가", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "합계", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "N1"
                        ElseIf InStr(ThisColumn.Name, "수량", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "N0"
                        End If
                    Case Else

                        ' Other jobs first get the same formats as 매입, but the next check then
                        ' sets N0 on every quantity, amount, price and total column, so outside 매입
                        ' 단가 and 합계 end up without decimals.
                        If InStr(ThisColumn.Name, "단가", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "합계", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "N1"
                        ElseIf InStr(ThisColumn.Name, "수량", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "N0"
                        End If

                        If InStr(ThisColumn.Name, "의뢰량", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "생산량", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "수량", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "금액", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "단가", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "합계", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "N0"
                        End If
                        ' Only 매출's SELECT returns 작성일시 and 수정일시; they are shown with date and
                        ' 24-hour time.
                        If InStr(ThisColumn.Name, "작성일시", CompareMethod.Text) <> 0 Or InStr(ThisColumn.Name, "수정일시", CompareMethod.Text) <> 0 Then
                            ThisColumn.Format = "yyyy-MM-dd HH:mm:ss"
                        End If
                End Select
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns the SELECT … FROM (…) AS alias part of the report query for the job selected in
    ''' cboSelectJob. Each inner query renames table columns to Korean aliases and the outer SELECT
    ''' lists those aliases, so the WHERE and ORDER BY that btnResult_Click appends can refer to
    ''' them; T-SQL does not let a WHERE use aliases defined in the same SELECT level.
    ''' </summary>
    Private Function MakeSqlSelect(ByVal TypeString As String) As String

        Dim SQL As String = ""
        Dim sqlWhere As String = ""
        Dim sqlOrder As String = ""
        Dim SqlString As String = ""

        If SQL Is Nothing Then
            SQL = ""
        End If

        ' Every appended line ends with vbNewLine, so richSql and the debug output read line by
        ' line and the -- remark inside the 배송물류 query ends at its own line break instead of
        ' cutting off the text after it; the padding spaces do not change the query.
        Select Case cboSelectJob.SelectedValue.ToString
            Case "생산의뢰"
                ' Starts from the detail table and LEFT JOINs the header, the item master and the
                ' customer table, giving one row per detail line with header fields repeated;
                ' ISNULL turns missing text into '' and missing numbers into 0.
                SQL = SQL & "SELECT                                                                              " & vbNewLine
                SQL = SQL & "      전표번호 , 서브키   , 작성일자 , 작성일시 , 업체코드 , 업체명 ,               " & vbNewLine
                SQL = SQL & "      현장명   , 담당전화 , 납기     , 품목코드 , 품명 , 수량 , 작성자 , 내역비고   " & vbNewLine
                SQL = SQL & "FROM                                                                                " & vbNewLine
                SQL = SQL & "    (                                                                               " & vbNewLine
                SQL = SQL & "        SELECT                                                                      " & vbNewLine
                SQL = SQL & "             생산의뢰.[Number]                         AS   전표번호                " & vbNewLine
                SQL = SQL & "            ,생산의뢰서브.subkey                       AS   서브키                  " & vbNewLine
                SQL = SQL & "            ,생산의뢰.[작성일자]                       AS   작성일자                " & vbNewLine
                SQL = SQL & "            ,생산의뢰.[작성일시]                       AS   작성일시                " & vbNewLine
                SQL = SQL & "            ,생산의뢰.[업체code]                       AS   업체코드                " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출처.업체명,'')                  AS   업체명                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰.[현장명],'')              AS   현장명                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰.[담당자/TEL],'')          AS   담당전화                " & vbNewLine
                SQL = SQL & "            ,생산의뢰.[납기]                           AS   납기                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰서브.code,'')              AS   품목코드                " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.품명,'')                      AS   품명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰서브.수량,0)               AS   수량                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰.[작성자],'')              AS   작성자                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(생산의뢰서브.비고,'')              AS   내역비고                " & vbNewLine
                SQL = SQL & "        FROM                                                                        " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[생산의뢰-sub] AS 생산의뢰서브                         " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                               " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[생산의뢰]     AS 생산의뢰                             " & vbNewLine
                SQL = SQL & "            ON                                                                      " & vbNewLine
                SQL = SQL & "            생산의뢰서브.Number = 생산의뢰.Number                                   " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                               " & vbNewLine
                SQL = SQL & "            품목코드                        AS 품목                                 " & vbNewLine
                SQL = SQL & "            ON                                                                      " & vbNewLine
                SQL = SQL & "            생산의뢰서브.code = 품목.품목코드                                       " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                               " & vbNewLine
                SQL = SQL & "            매출처code                      AS 매출처                               " & vbNewLine
                SQL = SQL & "            ON                                                                      " & vbNewLine
                SQL = SQL & "            생산의뢰.업체code = 매출처.업체code                                     " & vbNewLine
                SQL = SQL & "    ) AS 생산의뢰리스트                                                             " & vbNewLine

            ' Production detail joins its header by [Serial No], the department table by 부서ID and
            ' the item master by 품목코드; 생산일 is the column the WHERE filters on and the double-click
            ' handler reads.
            Case "생산완료"
                SQL = SQL & "SELECT                                                                    " & vbNewLine
                SQL = SQL & "	  생산일, 전표번호, 서브키, 생산의뢰번호, 부서ID,                      " & vbNewLine
                SQL = SQL & "	  부서명, 품목코드, 품명, 의뢰량, 생산량, 특이사항, 비고               " & vbNewLine
                SQL = SQL & "FROM                                                                      " & vbNewLine
                SQL = SQL & "    (	                                                                   " & vbNewLine
                SQL = SQL & "    	SELECT                                                             " & vbNewLine
                SQL = SQL & "    		  생산완료.생산일                           AS 생산일          " & vbNewLine
                SQL = SQL & "    		, 생산완료.[Serial No]                      AS 전표번호        " & vbNewLine
                SQL = SQL & "           , 생산완료서브.subkey                       AS 서브키          " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료.생산의뢰전표번호,'')      AS 생산의뢰번호    " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료.부서ID ,'')               AS 부서ID          " & vbNewLine
                SQL = SQL & "    		, ISNULL(부서.부서명 ,'')                   AS 부서명          " & vbNewLine
                SQL = SQL & "    		, ISNULL(품목.품목코드 ,'')                 AS 품목코드        " & vbNewLine
                SQL = SQL & "    		, ISNULL(품목.품명 ,'')                     AS 품명            " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료서브.의뢰량 ,0)            AS 의뢰량          " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료서브.생산량 ,0)            AS 생산량          " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료서브.특이사항 ,'')         AS 특이사항        " & vbNewLine
                SQL = SQL & "    		, ISNULL(생산완료서브.비고 ,'')             AS 비고            " & vbNewLine
                SQL = SQL & "    	FROM                                                               " & vbNewLine
                SQL = SQL & "    		[생산-sub]    AS  생산완료서브                                 " & vbNewLine
                SQL = SQL & "    		LEFT JOIN                                                      " & vbNewLine
                SQL = SQL & "    		생산          AS  생산완료                                     " & vbNewLine
                SQL = SQL & "    		ON 생산완료.[Serial No]   =  생산완료서브.[Serial No]          " & vbNewLine
                SQL = SQL & "    		LEFT JOIN                                                      " & vbNewLine
                SQL = SQL & "    		부서ID        AS   부서                                        " & vbNewLine
                SQL = SQL & "    		ON 생산완료.부서ID  = 부서.부서id                              " & vbNewLine
                SQL = SQL & "    		LEFT JOIN                                                      " & vbNewLine
                SQL = SQL & "    		품목코드      AS   품목                                        " & vbNewLine
                SQL = SQL & "    		ON 생산완료서브.품목코드 = 품목.품목코드                       " & vbNewLine
                SQL = SQL & "    ) AS 생산완료리스트                                                   " & vbNewLine

            ' Purchase-order lines join their header by 주문번호, and supplier names come from the
            ' 업체코드 table rather than the customer table used by 생산의뢰 and 매출.
            Case "구매발주"
                SQL = SQL & "SELECT                                                                    " & vbNewLine
                SQL = SQL & "    전표번호,서브키,주문일자,업체코드,업체명,현장명,                      " & vbNewLine
                SQL = SQL & "    배송지  ,납기  ,작성자  ,품목코드,품명  ,수량  ,내역비고              " & vbNewLine
                SQL = SQL & "FROM                                                                      " & vbNewLine
                SQL = SQL & "    (                                                                     " & vbNewLine
                SQL = SQL & "        SELECT                                                            " & vbNewLine
                SQL = SQL & "             구매발주.[주문번호]                       AS   전표번호      " & vbNewLine
                SQL = SQL & "            ,구매발주서브.subkey                       AS   서브키        " & vbNewLine
                SQL = SQL & "            ,구매발주.[주문일자]                       AS   주문일자      " & vbNewLine
                SQL = SQL & "            ,구매발주.[업체코드]                       AS   업체코드      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입처.업체명,'')                  AS   업체명        " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주.[현장명],'')              AS   현장명        " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주.[배송지],'')              AS   배송지        " & vbNewLine
                SQL = SQL & "            ,[납기]                                    AS   납기          " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주.[작성자],'')              AS   작성자        " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주서브.code,'')              AS   품목코드      " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.품명,'')                      AS   품명          " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주서브.수량,0)               AS   수량          " & vbNewLine
                SQL = SQL & "            ,ISNULL(구매발주서브.비고,'')              AS   내역비고      " & vbNewLine
                SQL = SQL & "        FROM                                                              " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[구매발주-SUB] AS 구매발주서브               " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                     " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[구매발주]     AS 구매발주                   " & vbNewLine
                SQL = SQL & "            ON                                                            " & vbNewLine
                SQL = SQL & "            구매발주서브.주문번호 = 구매발주.주문번호                     " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                     " & vbNewLine
                SQL = SQL & "            품목코드                        AS 품목                       " & vbNewLine
                SQL = SQL & "            ON                                                            " & vbNewLine
                SQL = SQL & "            구매발주서브.code = 품목.품목코드                             " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                     " & vbNewLine
                SQL = SQL & "            업체코드                        AS 매입처                     " & vbNewLine
                SQL = SQL & "            ON                                                            " & vbNewLine
                SQL = SQL & "            구매발주.업체코드  = 매입처.업체코드                          " & vbNewLine
                SQL = SQL & "    ) AS 구매발주리스트                                                   " & vbNewLine
            ' 합계 is computed per line as 구입량 × 구입단가 with nulls taken as 0, e.g. 3 × 1500 gives
            ' 4500, and SubTotalCalc later sums it.
            Case "매입"
                SQL = SQL & "SELECT                                                                            " & vbNewLine
                SQL = SQL & "    매입일자,전표번호,서브키,업체코드,업체명,품목코드,품명,수량,단가,합계,        " & vbNewLine
                SQL = SQL & "    내역비고,전표비고,아이템,계정,그룹                                            " & vbNewLine
                SQL = SQL & "FROM                                                                              " & vbNewLine
                SQL = SQL & "    (                                                                             " & vbNewLine
                SQL = SQL & "        SELECT                                                                    " & vbNewLine
                SQL = SQL & "             매입.구매일                           AS   매입일자                  " & vbNewLine
                SQL = SQL & "            ,매입.[Serial No]                      AS   전표번호                  " & vbNewLine
                SQL = SQL & "            ,매입서브.subkey                       AS   서브키                    " & vbNewLine
                SQL = SQL & "            ,매입.구입처code                       AS   업체코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입처.업체명,'')              AS   업체명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입.비고,'')                  AS   전표비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.item,'')                  AS   아이템                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입서브.품목코드 ,'')         AS   품목코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.품명,'')                  AS   품명                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입서브.구입량 ,0)            AS   수량                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입서브.구입단가 ,0)          AS   단가                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입서브.구입량 ,0) * ISNULL(매입서브.구입단가 ,0)  AS  합계  " & vbNewLine
                SQL = SQL & "            ,ISNULL(매입서브.Remark ,'')           AS   내역비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.계정,'')                  AS   계정                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.그룹,'')                  AS   그룹                      " & vbNewLine
                SQL = SQL & "        FROM                                                                      " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[buy-sub] AS 매입서브                                " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[buy]     AS 매입                                    " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매입서브.[Serial No] = 매입.[Serial No]                               " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            품목코드                   AS 품목                                    " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매입서브.품목코드     = 품목.품목코드                                 " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            업체코드                   AS 매입처                                  " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매입.구입처code       = 매입처.업체코드                               " & vbNewLine
                SQL = SQL & "    ) AS 매입리스트                                                               " & vbNewLine

            ' Sales lines also LEFT JOIN 생산의뢰 through the header's [생산의뢰 Number] to pick up 현장명,
            ' which stays NULL when no request matches; 작성일시 and 수정일시 appear only in this job.
            Case "매출"
                SQL = SQL & "SELECT                                                                            " & vbNewLine
                SQL = SQL & "    매출일자,전표번호,서브키,업체코드,업체명,품목코드,품명,수량,단가,합계,        " & vbNewLine
                SQL = SQL & "    전표비고,현장명,담당자,아이템,계정,그룹,내부비고,출력비고,                    " & vbNewLine
                SQL = SQL & "    작성일시,수정일시                                                             " & vbNewLine
                SQL = SQL & "FROM                                                                              " & vbNewLine
                SQL = SQL & "    (                                                                             " & vbNewLine
                SQL = SQL & "        SELECT                                                                    " & vbNewLine
                SQL = SQL & "             매출.일자                             AS   매출일자                  " & vbNewLine
                SQL = SQL & "            ,매출.[sale no]                        AS   전표번호                  " & vbNewLine
                SQL = SQL & "            ,매출서브.subkey                       AS   서브키                    " & vbNewLine
                SQL = SQL & "            ,매출.업체code                         AS   업체코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출처.업체명,'')              AS   업체명                    " & vbNewLine
                SQL = SQL & "            ,생산의뢰.현장명                       AS   현장명                    " & vbNewLine
                SQL = SQL & "            ,매출처.담당                           AS   담당자                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.output_bill_remark ,'')   AS   전표비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.item,'')                  AS   아이템                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.계정,'')                  AS   계정                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.그룹,'')                  AS   그룹                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.code  ,'')            AS   품목코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.품명,'')                  AS   품명                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.수량  ,0)             AS   수량                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.단가  ,0)             AS   단가                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.수량 ,0) * ISNULL(매출서브.단가 ,0)  AS  합계        " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.remarks  ,'')         AS   내부비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출서브.output_remarks  ,'')  AS   출력비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.작성일시 , NULL )            AS   작성일시                   " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.수정일시 , NULL )            AS   수정일시                   " & vbNewLine
                SQL = SQL & "        FROM                                                                      " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[sale-sub]      AS 매출서브                          " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].sale            AS 매출                              " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매출서브.[sale no]  = 매출.[sale no]                                  " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            품목코드                         AS 품목                              " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매출서브.code      = 품목.품목코드                                    " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            매출처code                       AS 매출처                            " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            매출.업체code        = 매출처.업체code                                " & vbNewLine
                SQL = SQL & "                                                                                  " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            생산의뢰                         AS 생산의뢰                          " & vbNewLine
                SQL = SQL & "            ON 매출.[생산의뢰 Number] = 생산의뢰.Number                           " & vbNewLine
                SQL = SQL & "                                                                                  " & vbNewLine
                SQL = SQL & "    ) AS 매출리스트                                                               " & vbNewLine

            ' Return lines add the reason name 반품종류 through 반품코드, and the customer table supplies
            ' the partner name, as it does for sales.
            Case "반품"
                SQL = SQL & "SELECT                                                                            " & vbNewLine
                SQL = SQL & "    반품일자,전표번호,서브키  ,업체코드,업체명,전표비고,아이템,계정,              " & vbNewLine
                SQL = SQL & "    그룹    ,반품코드,반품종류,품목코드,품명  ,수량    ,단가  ,합계,비고          " & vbNewLine
                SQL = SQL & "FROM                                                                              " & vbNewLine
                SQL = SQL & "    (                                                                             " & vbNewLine
                SQL = SQL & "        SELECT                                                                    " & vbNewLine
                SQL = SQL & "             반품.일자                             AS   반품일자                  " & vbNewLine
                SQL = SQL & "            ,반품.[return no]                      AS   전표번호                  " & vbNewLine
                SQL = SQL & "            ,반품서브.subkey                       AS   서브키                    " & vbNewLine
                SQL = SQL & "            ,반품.업체code                         AS   업체코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품처.업체명,'')              AS   업체명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품.비고  ,'')                AS   전표비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.item,'')                  AS   아이템                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.계정,'')                  AS   계정                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.그룹,'')                  AS   그룹                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.반품코드   ,'')       AS   반품코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품구분.반품종류   ,'')       AS   반품종류                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.[품목 code]  ,'')     AS   품목코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(품목.품명,'')                  AS   품명                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.수량  ,0)             AS   수량                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.단가  ,0)             AS   단가                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.수량 ,0) * ISNULL(반품서브.단가 ,0)  AS  합계        " & vbNewLine
                SQL = SQL & "            ,ISNULL(반품서브.비고  ,'')            AS   비고                      " & vbNewLine
                SQL = SQL & "        FROM                                                                      " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[return-sub]    AS 반품서브                          " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[return]        AS 반품                              " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            반품서브.[return no]   = 반품.[return no]                             " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            품목코드                         AS 품목                              " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            반품서브.[품목 code]       = 품목.품목코드                            " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            매출처code                       AS 반품처                            " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            반품.업체code        = 반품처.업체code                                " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            반품코드                         AS 반품구분                          " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            반품서브.반품코드    = 반품구분.반품코드                              " & vbNewLine
                SQL = SQL & "    ) AS 반품리스트                                                               " & vbNewLine
            ' Deposit lines join the kind table 종류CODE by 종류ID to get 종류명; 금액 is the column
            ' SubTotalCalc sums for this job.
            Case "입금"
                SQL = SQL & "SELECT                                                                            " & vbNewLine
                SQL = SQL & "    입금일자,전표번호,서브키,업체코드,업체명,전표비고,종류ID,                     " & vbNewLine
                SQL = SQL & "    종류명,금액,만기일,은행,지점,발행자,어음번호                                  " & vbNewLine
                SQL = SQL & "FROM                                                                              " & vbNewLine
                SQL = SQL & "    (                                                                             " & vbNewLine
                SQL = SQL & "        SELECT                                                                    " & vbNewLine
                SQL = SQL & "             입금.수금일                           AS   입금일자                  " & vbNewLine
                SQL = SQL & "            ,입금.[Col No]                         AS   전표번호                  " & vbNewLine
                SQL = SQL & "            ,입금서브.subkey                       AS   서브키                    " & vbNewLine
                SQL = SQL & "            ,입금.매출처코드                       AS   업체코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(입금처.업체명    ,'')          AS   업체명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(입금.비고        ,'')          AS   전표비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(입금서브.[종류ID],'')          AS   종류ID                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(입금구분.종류    ,'')          AS   종류명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL([금액]  , 0)                   AS   금액                      " & vbNewLine
                SQL = SQL & "            ,[만기일]                              AS   만기일                    " & vbNewLine
                SQL = SQL & "            ,ISNULL([은행],'')                     AS   은행                      " & vbNewLine
                SQL = SQL & "            ,ISNULL([지점],'')                     AS   지점                      " & vbNewLine
                SQL = SQL & "            ,ISNULL([발행자],'')                   AS   발행자                    " & vbNewLine
                SQL = SQL & "            ,ISNULL([어음번호],'')                 AS   어음번호                  " & vbNewLine
                SQL = SQL & "        FROM                                                                      " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[col-sub]             AS   입금서브                  " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[col-main]            AS   입금                      " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            입금서브.[Col No]    = 입금.[Col No]                                  " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            매출처code                       AS 입금처                            " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            입금.매출처코드      = 입금처.업체code                                " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            종류CODE                         AS 입금구분                          " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            입금서브.종류ID     = 입금구분.종류ID                                 " & vbNewLine
                SQL = SQL & "    ) AS 입금리스트                                                               " & vbNewLine
            ' Payment lines use 출금서브.종류 as the kind ID for the 종류CODE join, and 지불액 is exposed as
            ' 금액 so SubTotalCalc sums it under that alias.
            Case "출금"
                SQL = SQL & "SELECT                                                                            " & vbNewLine
                SQL = SQL & "    출금일자,전표번호,서브키,업체코드,업체명,전표비고,종류ID,                     " & vbNewLine
                SQL = SQL & "    종류명,금액,어음번호                                                          " & vbNewLine
                SQL = SQL & "FROM                                                                              " & vbNewLine
                SQL = SQL & "    (                                                                             " & vbNewLine
                SQL = SQL & "        SELECT                                                                    " & vbNewLine
                SQL = SQL & "             출금.지불일                           AS   출금일자                  " & vbNewLine
                SQL = SQL & "            ,출금.[Pay No]                         AS   전표번호                  " & vbNewLine
                SQL = SQL & "            ,출금서브.subkey                       AS   서브키                    " & vbNewLine
                SQL = SQL & "            ,출금.업체코드                         AS   업체코드                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(출금처.업체명    ,'')          AS   업체명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(출금.비고        ,'')          AS   전표비고                  " & vbNewLine
                SQL = SQL & "            ,ISNULL(출금서브.종류    ,'')          AS   종류ID                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(출금구분.종류    ,'')          AS   종류명                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(출금서브.지불액  , 0)          AS   금액                      " & vbNewLine
                SQL = SQL & "            ,ISNULL([어음번호],'')                 AS   어음번호                  " & vbNewLine
                SQL = SQL & "        FROM                                                                      " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[pay-sub]             AS   출금서브                  " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[dbo].[pay-main]            AS   출금                      " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            출금서브.[Pay No]     = 출금.[Pay No]                                 " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            업체코드                               AS 출금처                      " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            출금.업체코드         = 출금처.업체코드                               " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                             " & vbNewLine
                SQL = SQL & "            종류CODE                               AS 출금구분                    " & vbNewLine
                SQL = SQL & "            ON                                                                    " & vbNewLine
                SQL = SQL & "            출금서브.종류         = 출금구분.종류ID                               " & vbNewLine
                SQL = SQL & "    ) AS 출금리스트                                                               " & vbNewLine
            Case "배송물류"
                SQL = SQL & "SELECT                                                                                                    " & vbNewLine
                SQL = SQL & "    매출일자,전표번호,업체코드,업체명,전표소계,담당자,배송물류CODE,배송물류코드명,배송물류값,전표비고     " & vbNewLine
                SQL = SQL & "FROM                                                                                                      " & vbNewLine
                SQL = SQL & "    (                                                                                                     " & vbNewLine
                SQL = SQL & "        SELECT                                                                                            " & vbNewLine
                SQL = SQL & "             매출.일자                             AS   매출일자                                          " & vbNewLine
                SQL = SQL & "            ,매출.[SALE NO]                        AS   전표번호                                          " & vbNewLine
                SQL = SQL & "            ,매출.업체CODE                         AS   업체코드                                          " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출처.업체명,'')              AS   업체명                                            " & vbNewLine
                SQL = SQL & "		     ,매출전표소계.전표소계                 AS   전표소계                                           " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출처.담당  ,'')              AS   담당자                                            " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.OUTPUT_BILL_REMARK ,'')   AS   전표비고                                          " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.배송물류CODE,-1)          AS   배송물류CODE                                      " & vbNewLine
                SQL = SQL & "            ,ISNULL(배송물류.코드명,'미지정')      AS   배송물류코드명                                    " & vbNewLine
                SQL = SQL & "            ,ISNULL(매출.배송물류값  ,0 )          AS   배송물류값                                        " & vbNewLine
                SQL = SQL & "        FROM                                                                                              " & vbNewLine
                SQL = SQL & "            [LIGHTERP].[DBO].SALE            AS 매출                                                      " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                                                     " & vbNewLine
                SQL = SQL & "            매출처CODE                       AS 매출처                                                    " & vbNewLine
                SQL = SQL & "            ON                                                                                            " & vbNewLine
                SQL = SQL & "            매출.업체CODE        = 매출처.업체CODE                                                        " & vbNewLine
                SQL = SQL & "            LEFT JOIN                                                                                     " & vbNewLine
                SQL = SQL & "            배송물류코드                     AS 배송물류                                                  " & vbNewLine
                SQL = SQL & "            ON 매출.배송물류CODE = 배송물류.CODE                                                          " & vbNewLine
                SQL = SQL & "			LEFT JOIN                                                                                      " & vbNewLine
                SQL = SQL & "			(                                                                                              " & vbNewLine
                SQL = SQL & "				SELECT                                                                                     " & vbNewLine
                SQL = SQL & "					S.[SALE NO] AS 전표번호  ,                                                             " & vbNewLine
                SQL = SQL & "					SUM(ISNULL(S.단가,0) * ISNULL(S.수량,0) + 0.0) AS 전표소계 -- 0.0 은 산술오버에러가 나지 않도록 하기 위해 그냥 해줌..   " & vbNewLine
                SQL = SQL & "				FROM                                                                                       " & vbNewLine
                SQL = SQL & "					[SALE-SUB] AS S                                                                        " & vbNewLine
                SQL = SQL & "					LEFT JOIN                                                                              " & vbNewLine
                SQL = SQL & "					SALE       AS M                                                                        " & vbNewLine
                SQL = SQL & "					ON S.[SALE NO] = M.[SALE NO]                                                           " & vbNewLine
                SQL = SQL & "				GROUP BY                                                                                   " & vbNewLine
                SQL = SQL & "					S.[SALE NO] 			                                                               " & vbNewLine
                SQL = SQL & "			) AS 매출전표소계                                                                              " & vbNewLine
                SQL = SQL & "			ON                                                                                             " & vbNewLine
                SQL = SQL & "			매출.[sale no] = 매출전표소계.전표번호                                                         " & vbNewLine
                SQL = SQL & "    ) AS 배송물류                                                                                         " & vbNewLine
        End Select
        SqlString = SQL
        Return SqlString
    End Function

    ''' <summary>
    ''' Builds everything after the literal Where: a date-range test on the job's date alias, one
    ''' AND term per complete grdCondition row, then ORDER BY with the job's default key and, except
    ''' for 매출, the grid's extra sort keys. It is rebuilt for the preview on every date, job or
    ''' condition change and once more when the query runs.
    ''' </summary>
    Private Function MakeSqlWhere(ByVal TypeString As String) As String

        Dim SQL As String = ""
        Dim sqlWhere As String = ""
        Dim sqlOrder As String = ""
        Dim SqlString As String = ""

        If SQL Is Nothing Then
            SQL = ""
        End If

        SQL = SQL & "    "
        ' Both bounds are inclusive and written in quotes as the client's short-date text, so SQL
        ' Server has to be able to parse that format.
        Select Case cboSelectJob.SelectedValue.ToString
            Case "생산의뢰"
                SQL = SQL & "( "
                SQL = SQL & "작성일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & "작성일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "생산완료"
                SQL = SQL & "( "
                SQL = SQL & "생산일 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & "생산일 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "구매발주"
                SQL = SQL & "( "
                SQL = SQL & "주문일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & "주문일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "매입"
                SQL = SQL & "( "
                SQL = SQL & " 매입일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 매입일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "매출"
                SQL = SQL & "( "
                SQL = SQL & " 매출일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 매출일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "반품"
                SQL = SQL & "( "
                SQL = SQL & " 반품일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 반품일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "입금"
                SQL = SQL & "( "
                SQL = SQL & " 입금일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 입금일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "출금"
                SQL = SQL & "( "
                SQL = SQL & " 출금일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 출금일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
            Case "배송물류"
                SQL = SQL & "( "
                SQL = SQL & " 매출일자 >= '" & dtStart.Value.ToShortDateString & "'"
                SQL = SQL & " AND "
                SQL = SQL & " 매출일자 <= '" & dtEnd.Value.ToShortDateString & "'"
                SQL = SQL & " )" & vbNewLine
        End Select

        With Me
            ' Row 0 is the header. A row is used only when 필드, 조건, 조건값 and 정렬 are all filled and
            ' 조건 passes IsConditionOperator, so a filter row needs a sort choice too, even just
            ' 기본; incomplete rows are skipped silently.
            For lp = 1 To grdCondition.Rows.Count - 1
                If String.IsNullOrEmpty(grdCondition.Item(lp, "필드")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "조건")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "조건값")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "정렬")) OrElse _
                   Not IsConditionOperator(CStr(grdCondition.Item(lp, "조건"))) Then
                Else
                    ' Each accepted row adds one AND term, so all grid conditions must hold
                    ' together with the date range.
                    SQL = SQL & "    AND "
                    Select Case grdCondition.Item(lp, "조건")
                        Case "LIKE"
                            ' A value containing (주) also matches the one-character form ㈜: e.g.
                            ' (주)가나 on 업체명 gives [업체명] LIKE '%(주)가나%' OR [업체명] LIKE '%㈜가나%'.
                            ' Single quotes are doubled in both patterns.
                            If InStr(grdCondition.Item(lp, "조건값"), "(주)") > 0 Then
                                SQL = SQL & "( "
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " LIKE '%" & Replace(grdCondition.Item(lp, "조건값"), "'", "''") & "%' "
                                SQL = SQL & "    OR "
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " LIKE '%" & Replace(Replace(grdCondition.Item(lp, "조건값"), "(주)", "㈜"), "'", "''") & "%' "
                                SQL = SQL & ") "
                            Else
                                ' Without (주), LIKE is a plain contains test, e.g. 볼트 becomes LIKE
                                ' '%볼트%'.
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " LIKE '%" & Replace(grdCondition.Item(lp, "조건값"), "'", "''") & "%' "
                            End If
                        Case "NOT LIKE"
                            ' For NOT LIKE both spellings must be absent, so the two tests are
                            ' joined with AND instead of OR.
                            If InStr(grdCondition.Item(lp, "조건값"), "(주)") > 0 Then
                                SQL = SQL & "( "
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " NOT LIKE '%" & Replace(grdCondition.Item(lp, "조건값"), "'", "''") & "%' "
                                SQL = SQL & "    AND "
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " NOT LIKE '%" & Replace(Replace(grdCondition.Item(lp, "조건값"), "(주)", "㈜"), "'", "''") & "%' "
                                SQL = SQL & ") "
                            Else
                                SQL = SQL & "  " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " NOT LIKE '%" & Replace(grdCondition.Item(lp, "조건값"), "'", "''") & "%' "
                            End If
                        Case Else
                            ' Every value is written as a quoted literal, e.g. "[수량] >= '10'",
                            ' with single quotes doubled, e.g. "[품명] = 'O''Ring'".
                            SQL = SQL & "    " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " " & grdCondition.Item(lp, "조건") & " '" & Replace(grdCondition.Item(lp, "조건값"), "'", "''") & "'"
                    End Select

                End If
            Next
        End With

        SQL = SQL & vbNewLine
        ' ORDER BY always starts with the job's default key, so grid sort keys added below only
        ' order rows that tie on it.
        SQL = SQL & "ORDER BY" & vbNewLine
        SQL = SQL & "    "
        Select Case cboSelectJob.SelectedValue.ToString
            Case "생산의뢰"
                SQL = SQL & "작성일자 DESC "
            Case "생산완료"
                SQL = SQL & "생산일 DESC "
            Case "구매발주"
                SQL = SQL & "주문일자 DESC "
            Case "매입"
                SQL = SQL & "매입일자 DESC "
            Case "매출"
                ' 매출 sorts ascending by partner, date, slip and line so each slip's lines stay
                ' together; the grid's sort choices are not added for this job.
                SQL = SQL & "업체명 ASC , 매출일자 ASC , 전표번호 ASC, 서브키 ASC"
            Case "반품"
                SQL = SQL & "반품일자 DESC "
            Case "입금"
                SQL = SQL & "입금일자 DESC "
            Case "출금"
                SQL = SQL & "출금일자 DESC "
            Case "배송물류"
                SQL = SQL & "매출일자 DESC "
        End Select

        Dim StrOrder = ""
        ' For other jobs each complete row adds a key after the default: 기본 adds none, 오름차순 adds
        ' ASC and any other value DESC; e.g. 매입 with 업체명 and 오름차순 ends as 매입일자 DESC , [업체명] ASC.
        ' Unlike the filter loop, this loop does not check 조건 with IsConditionOperator.
        If cboSelectJob.SelectedValue.ToString <> "매출" Then
            For lp = 1 To grdCondition.Rows.Count - 1
                If String.IsNullOrEmpty(grdCondition.Item(lp, "필드")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "조건")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "조건값")) Or _
                   String.IsNullOrEmpty(grdCondition.Item(lp, "정렬")) Then
                Else
                    If grdCondition.Item(lp, "정렬") = "기본" Then
                    ElseIf grdCondition.Item(lp, "정렬") = "오름차순" Then
                        StrOrder = StrOrder & " , " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " ASC "
                    Else
                        StrOrder = StrOrder & " , " & QuoteFieldName(CStr(grdCondition.Item(lp, "필드"))) & " DESC "
                    End If
                End If
            Next
        End If


        ' StrOrder begins with " , ", which fits because a default key always precedes it.
        SQL = SQL & "    " & StrOrder

        SqlString = SQL
        Debug.Print(SqlString)
        Return SqlString
    End Function

    ''' <summary>
    ''' Wraps a field name in brackets and doubles any closing bracket, so the grid text is read as
    ''' one identifier, e.g. a]b becomes [a]]b].
    ''' </summary>
    Private Function QuoteFieldName(ByVal name As String) As String
        Return "[" & Replace(name, "]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Accepts exactly LIKE or NOT LIKE, or text made only of &lt;, &gt;, =, ! and spaces with at
    ''' least one non-space character; e.g. &gt;=, &lt;&gt; and != pass, while IN, BETWEEN, an empty
    ''' string or only spaces fail. MakeSqlWhere leaves out any row whose operator fails.
    ''' </summary>
    Private Function IsConditionOperator(ByVal op As String) As Boolean
        If String.IsNullOrEmpty(op) Then Return False
        If op = "LIKE" OrElse op = "NOT LIKE" Then Return True
        For Each ch As Char In op
            If "<>=! ".IndexOf(ch) < 0 Then Return False
        Next
        Return op.Trim() <> ""
    End Function

    ''' <summary>
    ''' Delete clears the contents of every selected row across all columns, and setting Handled
    ''' keeps the grid from also applying its own Delete handling.
    ''' </summary>
    Private Sub grdCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCondition.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter

            Case Keys.Delete
                grdCondition.Clear(C1.Win.C1FlexGrid.ClearFlags.Content, grdCondition.Selection.r1, 0, grdCondition.Selection.r2, grdCondition.Cols.Count - 1)
                e.Handled = True
            Case Keys.F12

            Case Keys.C And e.Control

            Case Keys.V And e.Control

        End Select
    End Sub


    ''' <summary>
    ''' F5 reruns the report from the form level, passing the key event on as the click arguments.
    ''' </summary>
    Private Sub fmCustomConditionReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter

            Case Keys.Delete

            Case Keys.F5
                btnResult_Click(sender, e)
            Case Keys.C And e.Control

            Case Keys.V And e.Control

        End Select
    End Sub

    ''' <summary>
    ''' Enter leaves without action; F5 reruns the report.
    ''' </summary>
    Private Sub grdResult_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdResult.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Exit Sub
            Case Keys.Delete
            Case Keys.F5
                btnResult_Click(sender, e)
            ' Keys.C And e.Control is evaluated as a number: True converts to -1, leaving Keys.C,
            ' while False gives 0, which does not match the C key, so this branch runs only for
            ' Ctrl+C. Clip returns the selected range as tab- and line-delimited text.
            Case Keys.C And e.Control
                '클립보드 복사
                Clipboard.Clear()
                Clipboard.SetText(grdResult.Clip)
            Case Keys.V And e.Control

        End Select
    End Sub

    ''' <summary>
    ''' Moving the total between top and bottom rebuilds it in the new place.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Filtering changes which rows are shown, so the total row is rebuilt after each filter.
    ''' </summary>
    Private Sub grdResult_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdResult.AfterFilter
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Sorting moves rows, including the total row, so the totals are rebuilt afterwards.
    ''' </summary>
    Private Sub grdResult_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles grdResult.AfterSort
        SubTotalCalc()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the current column, which the right-click handler has moved to the clicked cell;
    ''' nothing happens when there are no data rows or the selection is in column 0.
    ''' </summary>
    Private Sub 감추기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 감추기ToolStripMenuItem.Click
        If grdResult.Rows.Count <= 1 Then Exit Sub
        If grdResult.ColSel <= 0 Then Exit Sub
        ' The column's filter is reset and reapplied first, so a hidden column cannot keep hiding
        ' rows through a filter the user can no longer see.
        grdResult.Cols(grdResult.Col).Filter.Reset()
        grdResult.ApplyFilters()
        grdResult.Cols(grdResult.Col).Visible = False
    End Sub

    ''' <summary>
    ''' Shows every hidden column again, then re-hides 서브키 so it stays out of view.
    ''' </summary>
    Private Sub 모두보이기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 모두보이기ToolStripMenuItem.Click
        Dim ThisColumn As Column
        For Each ThisColumn In grdResult.Cols
            If Not ThisColumn.IsVisible Then
                ThisColumn.Visible = True
            End If
        Next
        HideSubkeyCols()
    End Sub

    ''' <summary>
    ''' Hides 서브키 without removing it, since the double-click handler reads it; in 배송물류, which has
    ''' no such column, the lookup throws and the exception is ignored.
    ''' </summary>
    Private Sub HideSubkeyCols()
        Try
            grdResult.Cols("서브키").Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a right click the grid's current cell moves to the clicked cell before the menu opens, so
    ''' the hide command acts on the column that was clicked; errors are ignored.
    ''' </summary>
    Private Sub grdResult_MouseClick(sender As Object, e As MouseEventArgs) Handles grdResult.MouseClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                grdResult.Col = grdResult.MouseCol
                grdResult.Row = grdResult.MouseRow

                ctHideMenu.Show(grdResult, e.Location)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row 0 is the header, and the total row is refused as well, whether above or below the
    ''' data. The three shared values are assigned before the menu handler is called, and
    ''' that order must stay. Column names read here must exist in that job's SELECT; e.g. 생산완료 uses
    ''' 생산일.
    ''' </summary>
    Private Sub grdResult_DoubleClick(sender As Object, e As EventArgs) Handles grdResult.DoubleClick
        If grdResult.Rows.Count <= 1 Then Exit Sub
        ' RowSel below Rows.Fixed is a header row, and IsNode is true for the subtotal row.
        If grdResult.RowSel < grdResult.Rows.Fixed OrElse grdResult.Rows(grdResult.RowSel).IsNode Then Exit Sub

        ' Each job sends its own date alias with the slip number and sub key, then calls the
        ' fmMain menu handler for that slip screen.
        Select Case cboSelectJob.SelectedValue.ToString
            Case "생산의뢰"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "작성일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_ProductionRequest_Click(sender, e)
            Case "생산완료"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "생산일")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_ProductionRequestComplete_Click(sender, e)
            Case "구매발주"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "주문일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_BuyOrder_Click(sender, e)
            Case "매입"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "매입일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_Norravia_Click(sender, e)
            Case "매출"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "매출일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_Mech_Click(sender, e)
            Case "반품"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "반품일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_ReturnMech_Click(sender, e)
            Case "입금"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "입금일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_MoneyIN_Click(sender, e)
            Case "출금"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "출금일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = grdResult.Item(grdResult.RowSel, "서브키")
                fmMain.mnuSlipJob_MoneyOUT_Click(sender, e)
            ' 배송물류 rows are sale headers without 서브키, so an empty sub key is sent and the same
            ' sales slip handler that 매출 uses is called.
            Case "배송물류"
                formSendSlipDate = grdResult.Item(grdResult.RowSel, "매출일자")
                formSendSlipNo = grdResult.Item(grdResult.RowSel, "전표번호")
                formSendSlipSubKey = ""

                fmMain.mnuSlipJob_Mech_Click(sender, e)

        End Select

    End Sub

    ''' <summary>
    ''' Exports the visible result to an .xlsx file after a permission check and an empty-result
    ''' check.
    ''' </summary>
    Private Sub btnSaveXls_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A grid holding only its header row has nothing to export; focus is moved to the run
        ' button.
        If grdResult.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btnResult.Focus()
            Exit Sub
        End If

        Dim id As SaveFileDialog = New SaveFileDialog()
        id.Filter = "xlsx files (*.xlsx)|*.xlsx"
        ' 저장 타입 필터 인덱스를 설정합니다.
        id.FilterIndex = 2
        id.RestoreDirectory = True

        Dim dr As Windows.Forms.DialogResult, sTotalName As String
        dr = id.ShowDialog

        ' FileName is read before the dialog result is checked, but it is used only when the
        ' dialog returns OK.
        sTotalName = id.FileName

        If dr = Windows.Forms.DialogResult.OK Then
            Try
                ' IncludeFixedCells writes the header row and VisibleOnly leaves out hidden
                ' columns such as 서브키 and rows hidden by filters, so the file matches what is on
                ' screen.
                grdResult.SaveExcel(sTotalName, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)

                MessageBox.Show(sTotalName & " 파일 저장성공...", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                id = Nothing
            End Try
        End If

    End Sub

#Region "조건설정값 저장 및 로드"
    ''' <summary>
    ''' Saves the current job and grid rows under a title into one of four registry slots, chosen by
    ''' the clicked button's name; saving again to a slot replaces it. An empty title, which
    ''' InputBox also returns on Cancel, stops the save.
    ''' </summary>
    Private Sub btnConditionSave1_Click(sender As Object, e As EventArgs) Handles btnConditionSave1.Click, btnConditionSave2.Click, btnConditionSave3.Click, btnConditionSave4.Click
        Dim Title As String = ""
        Dim Str As String
        ' The title is stored between <title> tags, and that same text is what LoadCondtionReg
        ' later shows beside the slot.
        Title = InputBox("설정 제목을 지정하세요.(예:구매업체별 특정품목 조회)", "설정값 제목 지정", "")
        If Title = "" Then
            MessageBox.Show("제목 없이 저장 되지 않습니다.", "저장 실패 확인", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' sender is Object, so NAME is read late-bound; each button maps to the registry value
        ' with the same number.
        Select Case sender.NAME
            Case "btnConditionSave1"
                Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL1", MakeConditionString(Title))
            Case "btnConditionSave2"
                Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL2", MakeConditionString(Title))
            Case "btnConditionSave3"
                Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL3", MakeConditionString(Title))
            Case "btnConditionSave4"
                Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL4", MakeConditionString(Title))
        End Select
        ' Refreshes the four title boxes so the new title shows at once.
        LoadCondtionReg()
    End Sub

    ''' <summary>
    ''' Clears conditions and results, then applies the chosen slot; any exception, such as a stored
    ''' job index outside the list, is reported as a message.
    ''' </summary>
    Private Sub btnConditionLoad1_Click(sender As Object, e As EventArgs) Handles btnConditionLoad1.Click, btnConditionLoad2.Click, btnConditionLoad3.Click, btnConditionLoad4.Click
        InitClearGrid(grdCondition)
        InitGrid(grdResult)
        Try
            Select Case sender.NAME
                Case "btnConditionLoad1"
                    ApplyCondition(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL1", ""))
                Case "btnConditionLoad2"
                    ApplyCondition(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL2", ""))
                Case "btnConditionLoad3"
                    ApplyCondition(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL3", ""))
                Case "btnConditionLoad4"
                    ApplyCondition(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL4", ""))
            End Select
        Catch ex As Exception
            MessageBox.Show("설정값 지정하기 오류.")
        End Try
    End Sub

    ''' <summary>
    ''' Restores a stored preset: selects the job from &lt;jobindex&gt;, then fills rows 1 to 5 with
    ''' each stored group's field, operator and sort. 조건값 is not in the stored text, so restored
    ''' rows stay out of the query until a value is typed in.
    ''' </summary>
    Private Sub ApplyCondition(v As String)
        Dim JobIndex As Integer
        Dim Pos As Integer
        Dim condCount As Integer
        Dim jobString, s1, s2, s3 As String
        ' Empty text stops here with a warning, before the job selection is touched.
        If v = "" Then
            MessageBox.Show("조건 설정값이 없습니다.", "설정값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        JobIndex = GetJobIndex(v)

        If JobIndex = -1 Then
            MessageBox.Show("선택업무 설정값 오류입니다.", "설정값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Selecting the job must come before rows are written: when the index changes, the
        ' job-change handler clears the condition grid and swaps the field list, which would erase
        ' rows written earlier.
        cboSelectJob.SelectedIndex = JobIndex

        ' A preset without any <field> group still selects its job but restores no rows.
        Pos = InStr(v, "<field>", CompareMethod.Text)

        If Pos <= 0 Then
            MessageBox.Show("설정된 조건이 없습니다.", "설정값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Debug.Print(v)
        ' Keeps the text from the first <field> to the end, e.g. with <field> at position 40 of
        ' 200 characters, the 161 characters from position 40 on.
        jobString = Mid(v, Pos, Len(v) - (Pos - 1))

        Debug.Print(jobString)

        ' Exactly five groups are read, matching the five that MakeConditionString writes.
        For condCount = 1 To 5
            s1 = ""
            s2 = ""
            s3 = ""
            Pos = 0

            ' Each getter reads only the first tag pair in the remaining text, which is why the
            ' text is cut after every group.
            s1 = GetFieldString(jobString)
            s2 = GetConditionString(jobString)
            s3 = GetOrderString(jobString)

            Pos = InStr(jobString, "</order>", CompareMethod.Text)

            ' Cuts just past the first </order>: with it at position 30, the remainder starts at
            ' position 38. Because five groups are always stored, five cuts consume them in order.
            jobString = Mid(jobString, Pos + Len("</order>"), Len(jobString) - (Pos - 1 + Len("</order>")))

            Debug.Print(jobString)

            ' A group is restored only when field, operator and sort are all non-empty, and always
            ' into the row with its own number, so an empty stored row leaves its grid row blank.
            If s1 <> "" AndAlso s2 <> "" AndAlso s3 <> "" Then
                grdCondition.Item(condCount, "필드") = s1
                grdCondition.Item(condCount, "조건") = s2
                grdCondition.Item(condCount, "정렬") = s3
            End If
        Next
    End Sub

    ''' <summary>
    ''' Serialises the preset as &lt;title&gt;…&lt;/title&gt;&lt;jobindex&gt;…&lt;/jobindex&gt;
    ''' followed by exactly five &lt;field&gt;&lt;condition&gt;&lt;order&gt; groups from grid rows 1
    ''' to 5, e.g.
    ''' &lt;field&gt;업체명&lt;/field&gt;&lt;condition&gt;LIKE&lt;/condition&gt;&lt;order&gt;오름차순&lt;/order&gt;.
    ''' The 조건값 column is not included, and the job is stored by list position rather than by name.
    ''' </summary>
    Private Function MakeConditionString(ByVal strtitle As String) As String
        Dim strCondition As String = ""
        Dim condCount As Integer

        strCondition = strCondition + ("<title>")
        strCondition = strCondition + (strtitle)
        strCondition = strCondition + ("</title>")

        strCondition = strCondition + ("<jobindex>")
        ' The job's list position, 0 for 생산의뢰 through 8 for 배송물류, is written as text.
        strCondition = strCondition & (cboSelectJob.SelectedIndex)
        strCondition = strCondition + ("</jobindex>")

        For condCount = 1 To 5
            strCondition = strCondition + ("<field>")
            ' & turns an empty cell's Nothing into empty text, so empty rows are stored as empty
            ' tag pairs.
            strCondition = strCondition & (grdCondition.Item(condCount, "필드"))
            strCondition = strCondition + ("</field>")

            strCondition = strCondition + ("<condition>")
            strCondition = strCondition & (grdCondition.Item(condCount, "조건"))
            strCondition = strCondition + ("</condition>")

            strCondition = strCondition + ("<order>")
            strCondition = strCondition & (grdCondition.Item(condCount, "정렬"))
            strCondition = strCondition + ("</order>")
        Next
        Debug.Print(strCondition)
        MakeConditionString = strCondition
    End Function

    ''' <summary>
    ''' Shows each slot's title indented by two spaces; a slot without a readable title shows only
    ''' the spaces.
    ''' </summary>
    Private Sub LoadCondtionReg()
        txtCondition1.Text = "  " & GetConditionTitle(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL1", ""))
        txtCondition2.Text = "  " & GetConditionTitle(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL2", ""))
        txtCondition3.Text = "  " & GetConditionTitle(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL3", ""))
        txtCondition4.Text = "  " & GetConditionTitle(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "CUSTOM_CONDITION_REPORT_VAL4", ""))
    End Sub

    ''' <summary>
    ''' Returns the text between &lt;title&gt; and &lt;/title&gt;: for &lt;title&gt;AB&lt;/title&gt;
    ''' at the start, p1 is 1, the text starts at 8 and p2 is 10, giving length 2 and AB. When the
    ''' tags are missing both positions are 0, Mid receives a negative length and throws, and the
    ''' catch yields an empty title.
    ''' </summary>
    Private Function GetConditionTitle(s As String) As String
        GetConditionTitle = ""
        Dim p1, p2 As Integer
        Dim str As String
        Try
            p1 = InStr(s, "<title>", CompareMethod.Text)
            p2 = InStr(s, "</title>", CompareMethod.Text)
            str = Mid(s, p1 + Len("<title>"), p2 - (p1 + Len("<title>")))
            GetConditionTitle = str
        Catch ex As Exception
            str = ""
        End Try
        Debug.Print(str)
        GetConditionTitle = str
    End Function

    ''' <summary>
    ''' Returns the number between the &lt;jobindex&gt; tags, or -1 when the tags are missing, the
    ''' text is empty or it is not a number; comparing the text with -1 converts it, so non-numeric
    ''' text throws there and the catch supplies -1. E.g. &lt;jobindex&gt;4&lt;/jobindex&gt; gives
    ''' 4, the fifth job, 매출.
    ''' </summary>
    Private Function GetJobIndex(s As String) As Integer
        Dim p1, p2 As Integer
        Dim str As String
        GetJobIndex = -1
        Try
            str = ""
            p1 = InStr(s, "<jobindex>", CompareMethod.Text)
            p2 = InStr(s, "</jobindex>", CompareMethod.Text)
            str = Mid(s, p1 + Len("<jobindex>"), p2 - (p1 + Len("<jobindex>")))
            If str = "" Or str = -1 Then
                str = -1
            End If
        Catch ex As Exception
            str = -1
        End Try
        Debug.Print(str)
        GetJobIndex = CInt(str)
    End Function

    ''' <summary>
    ''' Same extraction as GetConditionTitle for the first &lt;field&gt; pair in s; missing tags
    ''' give an empty string through the same Mid exception.
    ''' </summary>
    Private Function GetFieldString(s As String) As String
        Dim p1, p2 As Integer
        Dim str As String
        GetFieldString = ""
        Try
            str = ""
            p1 = InStr(s, "<field>", CompareMethod.Text)
            p2 = InStr(s, "</field>", CompareMethod.Text)
            str = Mid(s, p1 + Len("<field>"), p2 - (p1 + Len("<field>")))
        Catch ex As Exception
            str = ""
        End Try
        Debug.Print(str)
        GetFieldString = str
    End Function

    ''' <summary>
    ''' Extracts the first &lt;condition&gt; pair the same way; an empty or missing operator makes
    ''' ApplyCondition skip that group.
    ''' </summary>
    Private Function GetConditionString(s As String) As String
        Dim p1, p2 As Integer
        Dim str As String
        GetConditionString = ""
        Try
            str = ""
            p1 = InStr(s, "<condition>", CompareMethod.Text)
            p2 = InStr(s, "</condition>", CompareMethod.Text)
            str = Mid(s, p1 + Len("<condition>"), p2 - (p1 + Len("<condition>")))
        Catch ex As Exception
            str = ""
        End Try
        Debug.Print(str)
        GetConditionString = str
    End Function

    ''' <summary>
    ''' Extracts the first &lt;order&gt; pair the same way; ApplyCondition relies on &lt;/order&gt;
    ''' closing each group when it cuts the text.
    ''' </summary>
    Private Function GetOrderString(s As String) As String
        Dim p1, p2 As Integer
        Dim str As String
        GetOrderString = ""
        Try
            str = ""
            p1 = InStr(s, "<order>", CompareMethod.Text)
            p2 = InStr(s, "</order>", CompareMethod.Text)
            str = Mid(s, p1 + Len("<order>"), p2 - (p1 + Len("<order>")))
        Catch ex As Exception
            str = ""
        End Try
        Debug.Print(str)
        GetOrderString = str
    End Function

#End Region

    ''' <summary>
    ''' Item type for the job combo: LongName is the displayed text and ShortName the value every
    ''' job Select Case compares. The constructor takes the long name first, then the short name.
    ''' </summary>
    Public Class ClsJobList
        Private myShortName As String
        Private myLongName As String
        Public Sub New(ByVal strLongName As String, ByVal strShortName As String)
            myShortName = strShortName
            myLongName = strLongName
        End Sub

        Public ReadOnly Property ShortName() As String
            Get
                Return myShortName
            End Get
        End Property

        Public ReadOnly Property LongName() As String
            Get
                Return myLongName
            End Get
        End Property
    End Class

End Class
