' Builds a one-month, item-by-day sales report for a single client, loads it from SQL Server and
' shows it in a C1FlexGrid that can be exported to Excel. The user picks a client through a lookup
' dialog that returns its code and name in the shared ReciveValue1 and ReciveValue2, and also
' picks a year and month. btnResult_Click passes MakeQryStr's text to GetData and binds the result
' through bindingSource1 into fGrid. It then runs SetDecFormat, SubTotalCalc and CheckVisible in
' that order, because CheckVisible reads the total row that SubTotalCalc creates. Checkbox, sort
' and filter events rerun the subtotal or visibility step on the current grid data.
Imports C1.Win.C1FlexGrid

Public Class fmSlipResultClientGdsMechMonth

    ''' <summary>
    ''' Sits between the query's DataTable and fGrid; btnResult_Click clears it and assigns a fresh
    ''' table on each run.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()

    Private Overloads Shared Function GetData(ByVal sqlCommand As String, ByVal clientCode As String) As DataTable

        Dim connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(SqlConnectString.ConnectionString)
        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlCommand, connection)
        command.Parameters.AddWithValue("@ClientCode", clientCode)
        Dim adapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter()
        adapter.SelectCommand = command
        Dim table As DataTable = New DataTable()
        ' The invariant locale keeps the table's culture-sensitive string comparisons, as used by
        ' sorting and filtering, independent of the machine's regional settings.
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table)
        Return table

    End Function

    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid font name and size are read through Reg_Get_Value from the application's
        ' registry key rather than being fixed in the designer.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        ' Defaults the report to the current year and month.
        Me.udResultYear.Value = Now.Year

        For s = 1 To 12
            cbResultMonth.Items.Add(s & "월")
        Next
        ' Items were added in month order, so index Now.Month - 1 selects the current month.
        ' MakeQryStr later turns SelectedIndex + 1 back into the month number.
        cbResultMonth.SelectedIndex = Now.Month - 1

        For s = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(s))
        Next
        ' Setting SelectedIndex to 0 needs ReportResultBaseKeyArray to hold at least one entry;
        ' otherwise the combo box throws ArgumentOutOfRangeException.
        cboResultType.SelectedIndex = 0

    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click

        ' Detaching both data sources and cutting Rows.Count to 1 leaves only the header row. This
        ' drops the previous result and its total rows before new columns are generated.
        Me.bindingSource1.DataSource = Nothing
        Me.fGrid.DataSource = Nothing
        Me.fGrid.Rows.Count = 1
        ' Columns are generated from the DataTable because their number depends on the month
        ' length. There are 2 item columns, 2 totals and 3 category columns, then a 수량 and 매출액
        ' pair for each day; for a 30-day month that is 7 + 2×30 = 67 columns.
        Me.fGrid.AutoGenerateColumns = True

        ' The query text depends only on the year and month controls; the client code travels
        ' separately as a parameter.
        bindingSource1.DataSource = GetData(MakeQryStr(), Me.lblClientCode.Text)

        ' Input controls and the export button are disabled while the grid binds, formats and
        ' aggregates, and they are enabled again at the end.
        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        Me.fGrid.DataSource = Me.bindingSource1
        ' Order matters: formats are applied first, SubTotalCalc then adds the 합계 row, and
        ' CheckVisible reads that row to hide all-zero columns.
        SetDecFormat()
        SubTotalCalc()
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        CheckVisible()
        ' Four scrollable columns are frozen. In the query's column order, the first four are
        ' 품목코드, 품명, 수량소계 and 매출액소계.
        Me.fGrid.Cols.Frozen = 4

        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True

    End Sub

    ''' <summary>
    ''' Every column whose name contains 매출액, meaning each daily amount and 매출액소계, is shown with N0:
    ''' thousands separators and no decimal places. For example, 1234567.4 displays as 1,234,567.
    ''' </summary>
    Private Sub SetDecFormat()
        ' 매출액 소숫점 모드 변환.

        For Each Col As Column In Me.fGrid.Cols
            Try
                ' InStr returns 0 when the text is absent, and CompareMethod.Text makes the match
                ' case-insensitive.
                If InStr(Col.Name, "매출액", CompareMethod.Text) <> 0 Then
                    Col.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Places the total row above or below the data according to chkSumPosTop, then adds a sum
    ''' labelled 합계 for every 매출액 and 수량 column. Subtotal with level 0 and groupOn -1 aggregates
    ''' across all rows instead of per group.
    ''' </summary>
    Private Sub SubTotalCalc()

        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        For Each Col As Column In Me.fGrid.Cols
            Try
                If InStr(Col.Name, "매출액", CompareMethod.Text) <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, Col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        For Each Col As Column In Me.fGrid.Cols
            Try
                If InStr(Col.Name, "수량", CompareMethod.Text) <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, Col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked Then
            ' With totals above the data, freezing one scrollable row keeps the 합계 row pinned
            ' under the header while scrolling. With totals below, nothing is frozen.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If

    End Sub

    ''' <summary>
    ''' Applies the three visibility checkboxes to the current columns. Columns are matched by name
    ''' fragment, so 수량 covers every daily quantity column plus 수량소계, and 매출액 covers every daily
    ''' amount column plus 매출액소계.
    ''' </summary>
    Private Sub CheckVisible()

        ' chkViewMoneyOnly hides all quantity columns. Unchecking it first shows them all again,
        ' so the zero-count step below starts from a fully visible set.
        If chkViewMoneyOnly.Checked Then
            For Each Col As Column In Me.fGrid.Cols
                Try
                    If InStr(Col.Name, "수량", CompareMethod.Text) <> 0 Then
                        Col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            For Each Col As Column In Me.fGrid.Cols
                Try
                    If InStr(Col.Name, "수량", CompareMethod.Text) <> 0 Then
                        Col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        If chkZeroSumDayExcept.Checked Then

            For Each Col As Column In Me.fGrid.Cols
                Try
                    If InStr(Col.Name, "매출액", CompareMethod.Text) <> 0 Then
                        ' The zero test reads the total row: the last row when totals are below
                        ' the data, or row 1 when they are above. For example, a day with no sales
                        ' has 0 in 합계 under its 일:매출액 column, so that column is hidden.
                        If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                            If Col(fGrid.Rows.Count - 1) = 0 Then
                                Col.Visible = False
                            End If
                        Else
                            If Col(1) = 0 Then
                                Col.Visible = False
                            End If
                        End If
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next

        Else
            For Each Col As Column In Me.fGrid.Cols
                Try
                    If InStr(Col.Name, "매출액", CompareMethod.Text) <> 0 Then
                        Col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        ' Zero-count hiding runs only when chkViewMoneyOnly has not already hidden the quantities,
        ' so this step never re-shows columns that option hid.
        If chkViewMoneyOnly.Checked Then
        Else
            If chkZeroSumCountExcept.Checked Then
                For Each Col As Column In Me.fGrid.Cols
                    Try
                        If InStr(Col.Name, "수량", CompareMethod.Text) <> 0 Then
                            If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                                If Col(fGrid.Rows.Count - 1) = 0 Then
                                    Col.Visible = False
                                End If
                            Else
                                If Col(1) = 0 Then
                                    Col.Visible = False
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        Debug.Print("보여주기 check 선택 오류")
                    End Try
                Next
            Else
                For Each Col As Column In Me.fGrid.Cols
                    Try
                        If InStr(Col.Name, "수량", CompareMethod.Text) <> 0 Then
                            Col.Visible = True
                        End If
                    Catch ex As Exception
                        Debug.Print("보여주기 check 선택 오류")
                    End Try
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' After each sort the totals are recomputed, so the 합계 row is rebuilt for the new row order.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' After filtering, the totals are recomputed over the filtered grid. Any exception here is
    ''' discarded, so the filter action itself is not interrupted.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refuses to export without P_EXPORT permission, a chosen client, or at least one row beyond
    ''' the header. Otherwise it writes the grid to an XLSX file in a folder the user picks.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click

        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If Me.lblClientCode.Text = "" Then
            MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        ElseIf Not fGrid.Rows.Count > 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If

        Dim fsave As New FolderBrowserDialog
        fsave.ShowNewFolderButton = True
        Dim sendFileStr As String

        Dim res As DialogResult = fsave.ShowDialog()
        ' The file name is built from the client name, the year and the selected month item's
        ' text, before the OK result is checked.
        sendFileStr = "매출거래처(" & lblClientName.Text & ")의_품목별_" & Me.udResultYear.Value.ToString & "년" & cbResultMonth.SelectedItem.ToString & "월간_일별매출집계표.XLSX"
        If res = Windows.Forms.DialogResult.OK Then

            Try
                ' IncludeFixedCells writes the header row, and VisibleOnly drops the columns
                ' CheckVisible hid, so the file matches what is on screen.
                Me.fGrid.SaveExcel(fsave.SelectedPath & "\" & sendFileStr.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(sendFileStr & " 파일 저장성공..." & vbNewLine & vbNewLine & fsave.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' Failures such as a locked or unwritable file are reported in a message box
                ' rather than thrown.
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fsave = Nothing
            End Try

        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Generates the SQL text for the chosen month, with one quantity column and one amount column
    ''' per calendar day. The innermost query collects the client's sales lines in the date range.
    ''' The middle query pivots those lines into per-day sums for each item. The outer query adds
    ''' the two row totals and replaces NULL categories with 미지정.
    ''' </summary>
    Private Function MakeQryStr() As String

        Dim QryStr As String = ""
        Dim startDate As String = ""
        Dim EndDate As String = ""
        Dim iter = 1
        Dim LastDay As Integer = 31

        startDate = DateFirstDayOfString(Me.udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        EndDate = DateLastDayOfString(Me.udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        ' Characters 8–9 of EndDate are taken as the day of the month, so DateLastDayOfString must
        ' return text that begins yyyy-MM-dd. For a 30-day month LastDay is 30, and every loop
        ' below runs to 30.
        LastDay = EndDate.Substring(8, 2)

        QryStr = QryStr & "-------------------------------------------------------------          " & vbNewLine
        QryStr = QryStr & "/*품목별 월간 일별 매출 집계표*/                                       " & vbNewLine
        QryStr = QryStr & "-------------------------------------------------------------          " & vbNewLine
        QryStr = QryStr & "--DECLARE @집계년도 NVARCHAR(4)                                        " & vbNewLine
        QryStr = QryStr & "--SET @집계년도 = '2014'                                               " & vbNewLine
        QryStr = QryStr & "-------------------------------------------------------------          " & vbNewLine
        QryStr = QryStr & "-------------------------------------------------------------          " & vbNewLine
        QryStr = QryStr & "-------------------------------------------------------------          " & vbNewLine
        QryStr = QryStr & "SELECT                                                                 " & vbNewLine
        QryStr = QryStr & "       최종집계표.품목코드" & vbTab & "                           AS 품목코드    " & vbNewLine
        QryStr = QryStr & "      ,ISNULL(최종집계표.품명,'미지정')                 AS 품명        " & vbNewLine
        ' Each row total starts with day 1, and each loop adds day 2 onward, so no leading +
        ' appears. For a 28-day month, 수량소계 is [1일:수량] plus 27 more terms.
        QryStr = QryStr & "      ,( [1일:수량]"

        For iter = 2 To LastDay
            QryStr = QryStr & "  +[" & iter & "일:수량]"
        Next

        QryStr = QryStr & " ) AS 수량소계" & vbNewLine
        QryStr = QryStr & "      ,( [1일:매출액]"

        For iter = 2 To LastDay
            QryStr = QryStr & "+[" & iter & "일:매출액]"
        Next

        QryStr = QryStr & " ) AS 매출액소계" & vbNewLine
        QryStr = QryStr & "      ,CASE                                                                       " & vbNewLine
        QryStr = QryStr & "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                          " & vbNewLine
        QryStr = QryStr & "            ELSE 최종집계표.아이템                                                " & vbNewLine
        QryStr = QryStr & "       END                                              AS 아이템                 " & vbNewLine
        QryStr = QryStr & "      ,CASE                                                                       " & vbNewLine
        QryStr = QryStr & "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                            " & vbNewLine
        QryStr = QryStr & "            ELSE 최종집계표.계정                                                  " & vbNewLine
        QryStr = QryStr & "       END                                              AS 계정                   " & vbNewLine
        QryStr = QryStr & "      ,CASE                                                                       " & vbNewLine
        QryStr = QryStr & "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                            " & vbNewLine
        QryStr = QryStr & "            ELSE 최종집계표.그룹                                                  " & vbNewLine
        QryStr = QryStr & "       END                                              AS 그룹                   " & vbNewLine

        ' Each day's pair is selected by the bracketed alias made in the middle query. The
        ' brackets are needed because the names contain a colon.
        For iter = 1 To LastDay
            Debug.Print(iter)
            QryStr = QryStr & "      , [" & iter & "일:수량],[" & iter & "일:매출액]                                                          " & vbNewLine
        Next

        QryStr = QryStr & "FROM                                                                                                                       " & vbNewLine
        QryStr = QryStr & "(                                                                                                                          " & vbNewLine
        QryStr = QryStr & "    SELECT                                                                                                                 " & vbNewLine
        QryStr = QryStr & "          품목일별매출현황.품목코드                                                                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.품명                                                                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.아이템                                                                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.계정                                                                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.그룹                                                                                                          " & vbNewLine

        For iter = 1 To LastDay
            ' RIGHT(매출일,2) is the two-digit day of the yyyy-mm-dd text, so the loop counter is
            ' padded with Format(iter, "0#"); for example, 7 becomes '07'. SUM over CASE yields 0
            ' for days without sales rather than NULL.
            QryStr = QryStr & "        ,SUM(CASE WHEN RIGHT(품목일별매출현황.매출일,2) = '" & Format(iter, "0#") & "' THEN 품목일별매출현황.매출수량 ELSE 0 END) AS [" & iter & "일:수량]    " & vbNewLine
            QryStr = QryStr & "        ,SUM(CASE WHEN RIGHT(품목일별매출현황.매출일,2) = '" & Format(iter, "0#") & "' THEN 품목일별매출현황.매출소계 ELSE 0 END) AS [" & iter & "일:매출액]  " & vbNewLine
        Next

        QryStr = QryStr & "    FROM                                                                                 " & vbNewLine
        QryStr = QryStr & "    (                                                                                    " & vbNewLine

        QryStr = QryStr & "        SELECT                                                                           " & vbNewLine
        ' CONVERT style 120 gives yyyy-mm-dd hh:mi:ss. Cutting it to NVARCHAR(10) keeps only the
        ' date part, whose last two characters the middle query reads.
        QryStr = QryStr & "             CONVERT(NVARCHAR(10),SH.일자 ,120)    AS 매출일                             " & vbNewLine
        QryStr = QryStr & "            ,SD.code                               AS 품목코드                           " & vbNewLine
        QryStr = QryStr & "            ,품목.품명                             AS 품명                               " & vbNewLine
        QryStr = QryStr & "            ,품목.item                             AS 아이템                             " & vbNewLine
        QryStr = QryStr & "            ,품목.계정                             AS 계정                               " & vbNewLine
        QryStr = QryStr & "            ,품목.그룹                             AS 그룹                               " & vbNewLine
        QryStr = QryStr & "            ,ISNULL(SD.수량,0)                     AS 매출수량                           " & vbNewLine
        ' ISNULL turns a missing quantity or price into 0, so that line adds nothing to the sums.
        QryStr = QryStr & "            ,ISNULL(SD.수량 * SD.단가,0)           AS 매출소계                           " & vbNewLine
        QryStr = QryStr & "        FROM                                                                             " & vbNewLine
        QryStr = QryStr & "            [SALE-SUB]              AS SD                                                " & vbNewLine
        QryStr = QryStr & "            LEFT JOIN [SALE]        AS SH                                                " & vbNewLine
        QryStr = QryStr & "            ON                                                                           " & vbNewLine
        QryStr = QryStr & "            SD.[sale no]  = SH.[sale no]                                                 " & vbNewLine
        QryStr = QryStr & "            LEFT JOIN 품목코드      AS 품목                  ----  <-  수정부분          " & vbNewLine
        QryStr = QryStr & "            ON                                               ----  <-  수정부분          " & vbNewLine
        QryStr = QryStr & "            SD.code       =  품목.품목코드                   ----  <-  수정부분          " & vbNewLine
        QryStr = QryStr & "        WHERE                                                                            " & vbNewLine
        ' The date bounds are written into the text, while the client code stays a parameter that
        ' GetData binds as @ClientCode.
        QryStr = QryStr & "            SH.일자 >= ( '" & startDate & "' )                                     " & vbNewLine
        QryStr = QryStr & "            AND                                                                          " & vbNewLine
        QryStr = QryStr & "            SH.일자 <= ( '" & EndDate & "' )                                      " & vbNewLine
        QryStr = QryStr & "            AND                                                                          " & vbNewLine
        QryStr = QryStr & "            SH.업체code = @ClientCode                                   " & vbNewLine
        QryStr = QryStr & "    ) AS 품목일별매출현황                                                                " & vbNewLine
        ' Grouping by all five item columns gives one result row per distinct combination of item
        ' code, name, 아이템, 계정 and 그룹.
        QryStr = QryStr & "    GROUP BY                                                                             " & vbNewLine
        QryStr = QryStr & "          품목일별매출현황.품목코드                                                      " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.품명                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.아이템                                                        " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.계정                                                          " & vbNewLine
        QryStr = QryStr & "         ,품목일별매출현황.그룹                                                          " & vbNewLine
        QryStr = QryStr & ")  AS 최종집계표                                                                         " & vbNewLine

        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")
        Debug.Print(QryStr)
        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")
        Return QryStr

    End Function

    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' One focus handler serves both the client name box and the year control; any exception from
    ''' the helper is ignored.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtClientName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter is handled on several controls. SuppressKeyPress stops the key from reaching the
    ''' control, and focus moves to the next tab stop as with Tab.
    ''' </summary>
    Private Sub txtClientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClientName.KeyDown, udResultYear.KeyDown, chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown, cbResultMonth.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                e.SuppressKeyPress = True

                If TypeOf sender Is TextBox Then
                    If CType(sender, TextBox).Name = "txtClientName" Then

                        ' Clearing the labels first means a cancelled lookup leaves no client
                        ' selected, which the lblClientCode check in btnExport_Click then catches.
                        lblClientCode.Text = "" : lblClientName.Text = ""
                        txtClientName.Text = txtClientName.Text.Trim
                        If txtClientName.Text.Trim = "" Then
                            MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtClientName.Focus() : Exit Sub
                        End If
                        ' The lookup dialog exchanges data through shared variables. SendValue1
                        ' carries the search text in; after the modal ShowDialog returns,
                        ' ReciveValue1 holds the client code and ReciveValue2 its name, and an
                        ' empty ReciveValue1 means nothing was picked.
                        InitReciveValue()
                        InitSendValue()
                        SendValue1 = txtClientName.Text.Trim
                        fmSlipFindAllClientMech.ShowDialog()
                        If ReciveValue1 = "" Then
                            txtClientName.Focus() : Exit Sub
                        End If

                        lblClientCode.Text = ReciveValue1 : lblClientName.Text = ReciveValue2
                        Me.txtClientName.Text = ReciveValue2
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
        End Select
    End Sub

End Class
