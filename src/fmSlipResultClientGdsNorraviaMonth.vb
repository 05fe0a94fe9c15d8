' Builds a month-by-day purchase report for one supplier and shows it in a C1FlexGrid that can be
' exported to Excel. Pressing Enter in the client box runs a lookup dialog that fills
' lblClientCode. btnResult_Click then passes the SQL text from MakeQryStr and that code to
' GetData, and binds the resulting table to the grid. SetDecFormat, SubTotalCalc and CheckVisible
' then run in that order. CheckVisible reads the grand-total row that SubTotalCalc creates, so the
' checkbox and sort/filter handlers re-run these steps whenever totals or visibility must change.
Option Explicit On

Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid

Public Class fmSlipResultClientGdsNorraviaMonth

    ''' <summary>
    ''' Sits between the DataTable from GetData and fGrid; each search sets it to Nothing before
    ''' binding the new table.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()

    Private Shared Function GetData(ByVal sqlCommand As String, ByVal clientCode As String) As DataTable
        Dim cnx As SqlConnection = New SqlConnection(SqlConnectString.ConnectionString)
        Dim command As SqlCommand = New SqlCommand(sqlCommand, cnx)
        command.Parameters.AddWithValue("@ClientCode", clientCode)
        Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter()
        dataAdapter.SelectCommand = command

        Dim dt As New DataTable
        dt.Locale = Globalization.CultureInfo.InvariantCulture
        dataAdapter.Fill(dt)
        Return dt
    End Function

    Private Sub fmSlipResultMech_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The grid font name and size come from the registry, with 굴림 and 9 as the defaults when
        ' no value is stored.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        udResultYear.Value = Now.Year

        ' The month combo holds twelve items, "1월" to "12월", so SelectedIndex + 1 is the month
        ' number that MakeQryStr uses. Selecting Now.Month - 1 starts on the current month.
        Dim cntMonth As Integer = 1
        Do Until cntMonth > 12
            cbResultMonth.Items.Add(cntMonth & "월")
            cntMonth = cntMonth + 1
        Loop
        cbResultMonth.SelectedIndex = Now.Month - 1

        Dim KeyInt As Integer = 0
        ' Copies every entry of ReportResultBaseKeyArray into cboResultType and selects the first
        ' one.
        For KeyInt = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(KeyInt))
        Next
        cboResultType.SelectedIndex = 0

    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' Unbinds both the BindingSource and the grid, and cuts the grid back to its single header
        ' row. Columns are regenerated from the new table, whose number of day columns depends on
        ' the month's length.
        bindingSource1.DataSource = Nothing
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True

        ' This method is used to set the DataSource for the BindingSource.
        bindingSource1.DataSource = GetData(MakeQryStr(), lblClientCode.Text)
        Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        ' Binding must happen before formatting and subtotals, because those steps find columns by
        ' name and only see columns created from the table.
        fGrid.DataSource = bindingSource1

        ' The formatting and subtotals come before CheckVisible because its zero checks read
        ' values from the grand-total row.
        SetDecFormat()
        SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()

        ' Pins the first four scrolling columns. In the query's column order these are 품목코드, 품명,
        ' 수량소계 and 매입액소계.
        fGrid.Cols.Frozen = 4

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the thousands-separated, no-decimal format to every column whose name contains 매입액.
    ''' This covers each "N일:매입액" day column and 매입액소계.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each col As Column In fGrid.Cols
            Try
                If InStr(col.Name, "매입액", CompareMethod.Text) <> 0 Then
                    col.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the single grand-total row. Clear removes any old subtotal rows first, so calling
    ''' this again after a sort, a filter or a position change does not stack up totals.
    ''' </summary>
    Private Sub SubTotalCalc()
        fGrid.Subtotal(AggregateEnum.Clear)
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        For Each col As Column In fGrid.Cols
            Try
                If InStr(col.Name, "매입액", CompareMethod.Text) <> 0 Then
                    ' Level 0 with group column -1 gives one grand total over all rows, labelled
                    ' 합계, summing this column.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        For Each col As Column In fGrid.Cols
            Try
                ' Quantity columns ("N일:수량" and 수량소계) get a sum in the same grand-total row as the
                ' amount columns.
                If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        ' With the total placed above the data, freezing one row keeps it visible while scrolling.
        ' When it is below, nothing is frozen.
        If chkSumPosTop.Checked = True Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets column visibility from three checkboxes, matching columns by the 수량 or 매입액 substring in
    ''' their names. The amount pass runs regardless of the money-only option. The quantity
    ''' zero-check pass runs only when quantities are shown, so money-only always hides every
    ''' quantity column.
    ''' </summary>
    Private Sub CheckVisible()
        '금액보기만일경우
        If chkViewMoneyOnly.Checked Then
            For Each col As Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                        col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next

        Else
            '수량도 보여주기
            For Each col As Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        ' A column's total sits in the last row when subtotals are below the data, or in row 1
        ' (just under the header row) when they are above. For example, a day with no purchases
        ' has 0 in that cell, and its 매입액 column is hidden.
        If chkZeroSumDayExcept.Checked = True Then
            '매입액 소계가 0인 날짜 제외
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매입액", CompareMethod.Text) <> 0 Then
                        If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                            If col(fGrid.Rows.Count - 1) = 0 Then
                                col.Visible = False
                            End If
                        Else
                            If col(1) = 0 Then
                                col.Visible = False
                            End If
                        End If
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            '매입액도 전부 다 보여준다.
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매입액", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        If chkViewMoneyOnly.Checked = False Then
            If chkZeroSumCountExcept.Checked = True Then
                '수량 소계가 0인 날짜 제외
                For Each col As Column In fGrid.Cols
                    Try
                        If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                            If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                                If col(fGrid.Rows.Count - 1) = 0 Then
                                    col.Visible = False
                                End If
                            Else
                                If col(1) = 0 Then
                                    col.Visible = False
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        Debug.Print("보여주기 check 선택 오류")
                    End Try
                Next
            Else
                For Each col As Column In fGrid.Cols
                    Try
                        If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                            col.Visible = True
                        End If
                    Catch ex As Exception
                        Debug.Print("보여주기 check 선택 오류")
                    End Try
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorting moves rows, including the subtotal row, so the total is rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Rebuilds the total after filtering; any exception during recalculation is ignored.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' Export requires a nonzero P_EXPORT permission, a selected client, and at least one data
        ' row beyond the header row.
        If UserPermission.P_EXPORT = 0 Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '거래처를 선택하지 않거나 기타 검색이 안됐을 경우
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If
        Dim fd As New FolderBrowserDialog
        Dim result As DialogResult
        fd.ShowNewFolderButton = True
        result = fd.ShowDialog()

        ' The file name is built from the client name, the year and the selected month item, and
        ' is used only if a folder was chosen.
        Dim FileNameString As String = "매입거래처(" & lblClientName.Text & ")의_품목별_" & udResultYear.Value.ToString & "년" & cbResultMonth.SelectedItem.ToString & "월간_일별매입집계표.XLSX"

        If result = Windows.Forms.DialogResult.OK Then
            Try
                ' VisibleOnly writes only the columns CheckVisible left shown; IncludeFixedCells
                ' also writes the header row.
                fGrid.SaveExcel(fd.SelectedPath & "\" & FileNameString.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(FileNameString & " 파일 저장성공..." & vbCrLf & vbCrLf & fd.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fd = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a pivot query with one quantity column and one amount column per day of the chosen
    ''' month. The inner query lists the client's purchase lines in the month, the middle query sums
    ''' them per item and day, and the outer query adds row totals and replaces NULL labels.
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim retQuery As String = ""
        Dim StartJugiDateStr As String
        Dim EndJugiDateStr As String
        Dim CntInt As Integer = 1
        Dim MonthEndDay As Integer = 31

        ' Both strings are built from the first day of the selected month, e.g. "2024-03-01"; the
        ' helpers return the month's first and last day.
        StartJugiDateStr = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        EndJugiDateStr = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")

        ' Takes the two day digits at positions 8–9 of the last-day string, which is expected to
        ' start with yyyy-MM-dd. For "2024-02-29" this gives 29, so the loops below create days 1
        ' to 29.
        MonthEndDay = EndJugiDateStr.Substring(8, 2)

        retQuery = retQuery & "-------------------------------------------------------------          " & vbCrLf
        retQuery = retQuery & "/*품목별 월간 일별 매입 집계표*/                                       " & vbCrLf
        retQuery = retQuery & "-------------------------------------------------------------          " & vbCrLf
        retQuery = retQuery & "--DECLARE @집계년도 NVARCHAR(4)                                        " & vbCrLf
        retQuery = retQuery & "--SET @집계년도 = '2014'                                               " & vbCrLf
        retQuery = retQuery & "-------------------------------------------------------------          " & vbCrLf
        retQuery = retQuery & "-------------------------------------------------------------          " & vbCrLf
        retQuery = retQuery & "-------------------------------------------------------------          " & vbCrLf

        retQuery = retQuery & "SELECT                                                                 " & vbCrLf
        retQuery = retQuery & "       최종집계표.품목코드" & vbTab & "                           AS 품목코드    " & vbCrLf
        ' Items with no match in the 품목코드 table come through the LEFT JOIN with a NULL name, which
        ' is shown as 미지정.
        retQuery = retQuery & "      ,ISNULL(최종집계표.품명,'미지정')                 AS 품명        " & vbCrLf
        retQuery = retQuery & "      ,( [1일:수량]"
        ' Builds the row quantity total as [1일:수량]+[2일:수量]... up to the last day; for a 30-day
        ' month that is 30 terms.
        For CntInt = 2 To MonthEndDay
            retQuery = retQuery & "  +[" & CntInt & "일:수량]"
        Next
        retQuery = retQuery & " ) AS 수량소계" & vbCrLf
        retQuery = retQuery & "      ,( [1일:매입액]"
        For CntInt = 2 To MonthEndDay
            retQuery = retQuery & "+[" & CntInt & "일:매입액]"
        Next
        retQuery = retQuery & " ) AS 매입액소계" & vbCrLf
        retQuery = retQuery & "      ,CASE                                                                       " & vbCrLf
        retQuery = retQuery & "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                          " & vbCrLf
        retQuery = retQuery & "            ELSE 최종집계표.아이템                                                " & vbCrLf
        retQuery = retQuery & "       END                                              AS 아이템                 " & vbCrLf
        retQuery = retQuery & "      ,CASE                                                                       " & vbCrLf
        retQuery = retQuery & "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                            " & vbCrLf
        retQuery = retQuery & "            ELSE 최종집계표.계정                                                  " & vbCrLf
        retQuery = retQuery & "       END                                              AS 계정                   " & vbCrLf
        retQuery = retQuery & "      ,CASE                                                                       " & vbCrLf
        retQuery = retQuery & "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                            " & vbCrLf
        retQuery = retQuery & "            ELSE 최종집계표.그룹                                                  " & vbCrLf
        retQuery = retQuery & "       END                                              AS 그룹                   " & vbCrLf

        ' Lists the day columns in pairs, quantity then amount for each day. This keeps each day's
        ' two values side by side in the grid.
        For CntInt = 1 To MonthEndDay
            System.Diagnostics.Debug.Print(CntInt)
            retQuery = retQuery & "      , [" & CntInt & "일:수량],[" & CntInt & "일:매입액]                                                          " & vbCrLf
        Next

        retQuery = retQuery & "FROM                                                                                                                       " & vbCrLf
        retQuery = retQuery & "(                                                                                                                          " & vbCrLf
        retQuery = retQuery & "    SELECT                                                                                                                 " & vbCrLf
        retQuery = retQuery & "          품목일별매입현황.품목코드                                                                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.품명                                                                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.아이템                                                                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.계정                                                                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.그룹                                                                                                          " & vbCrLf

        ' Pivots by day. For day 5, Format gives "05", and only rows whose 매입일 ends in "05" add to
        ' [5일:수량] and [5일:매입액]; every other row adds 0.
        For CntInt = 1 To MonthEndDay
            retQuery = retQuery & "        ,SUM(CASE WHEN RIGHT(품목일별매입현황.매입일,2) = '" & Format(CntInt, "0#") & "' THEN 품목일별매입현황.매입수량 ELSE 0 END) AS [" & CntInt & "일:수량]    " & vbCrLf
            retQuery = retQuery & "        ,SUM(CASE WHEN RIGHT(품목일별매입현황.매입일,2) = '" & Format(CntInt, "0#") & "' THEN 품목일별매입현황.매입소계 ELSE 0 END) AS [" & CntInt & "일:매입액]  " & vbCrLf
        Next
        retQuery = retQuery & "    FROM                                                                                 " & vbCrLf
        retQuery = retQuery & "    (                                                                                    " & vbCrLf
        retQuery = retQuery & "        SELECT                                                                           " & vbCrLf
        ' Style 120 cut to 10 characters gives "yyyy-mm-dd", so RIGHT(…,2) in the pivot is the day
        ' of the month.
        retQuery = retQuery & "             CONVERT(NVARCHAR(10),SH.구매일 ,120)  AS 매입일                             " & vbCrLf
        retQuery = retQuery & "            ,SD.품목코드                           AS 품목코드                           " & vbCrLf
        retQuery = retQuery & "            ,품목.품명                             AS 품명                               " & vbCrLf
        retQuery = retQuery & "            ,품목.item                             AS 아이템                             " & vbCrLf
        retQuery = retQuery & "            ,품목.계정                             AS 계정                               " & vbCrLf
        retQuery = retQuery & "            ,품목.그룹                             AS 그룹                               " & vbCrLf
        retQuery = retQuery & "            ,ISNULL(SD.구입량,0)                   AS 매입수량                           " & vbCrLf
        ' The amount is quantity times unit price, with NULL results counted as 0 so the SUMs and
        ' row totals stay numeric.
        retQuery = retQuery & "            ,ISNULL(SD.구입량 * SD.구입단가,0)     AS 매입소계                           " & vbCrLf
        retQuery = retQuery & "        FROM                                                                             " & vbCrLf
        retQuery = retQuery & "            [BUY-SUB]              AS SD                                                 " & vbCrLf
        retQuery = retQuery & "            LEFT JOIN [BUY]        AS SH                                                 " & vbCrLf
        retQuery = retQuery & "            ON                                                                           " & vbCrLf
        retQuery = retQuery & "            SD.[Serial No]  = SH.[Serial No]                                             " & vbCrLf
        retQuery = retQuery & "            LEFT JOIN 품목코드      AS 품목                  ----  <-  수정부분          " & vbCrLf
        retQuery = retQuery & "            ON                                               ----  <-  수정부분          " & vbCrLf
        retQuery = retQuery & "            SD.품목코드     =  품목.품목코드                 ----  <-  수정부분          " & vbCrLf
        retQuery = retQuery & "        WHERE                                                                            " & vbCrLf
        ' Limits rows to the month between the first and last day strings, both ends included. The
        ' client filter uses the @ClientCode parameter that GetData binds.
        retQuery = retQuery & "            SH.구매일 >= ( '" & StartJugiDateStr & "' )                                   " & vbCrLf
        retQuery = retQuery & "            AND                                                                          " & vbCrLf
        retQuery = retQuery & "            SH.구매일 <= ( '" & EndJugiDateStr & "' )                                    " & vbCrLf
        retQuery = retQuery & "            AND                                                                          " & vbCrLf
        retQuery = retQuery & "            SH.구입처code = @ClientCode                                 " & vbCrLf
        retQuery = retQuery & "    ) AS 품목일별매입현황                                                                " & vbCrLf
        ' Grouping by item code plus its descriptive fields gives one output row per item.
        retQuery = retQuery & "    GROUP BY                                                                             " & vbCrLf
        retQuery = retQuery & "          품목일별매입현황.품목코드                                                      " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.품명                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.아이템                                                        " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.계정                                                          " & vbCrLf
        retQuery = retQuery & "         ,품목일별매입현황.그룹                                                          " & vbCrLf
        retQuery = retQuery & ")  AS 최종집계표                                                                         " & vbCrLf

        System.Diagnostics.Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")
        System.Diagnostics.Debug.Print(retQuery)
        System.Diagnostics.Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")

        Return retQuery
    End Function

    ''' <summary>
    ''' Each display option re-applies visibility. The total position option rebuilds subtotals,
    ''' since the total row moves.
    ''' </summary>
    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter is handled here for the client box, the year, two checkboxes and the month combo. On
    ''' the client box it runs a lookup; on the others it just moves focus to the next control.
    ''' </summary>
    Private Sub txtClientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClientName.KeyDown, udResultYear.KeyDown, chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown, cbResultMonth.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If TypeOf (sender) Is TextBox Then
                    Select Case DirectCast(sender, TextBox).Name
                        Case "txtClientName"
                            ' The client code and name are cleared first, so a failed or cancelled
                            ' lookup leaves no client selected and export refuses to run.
                            lblClientCode.Text = ""
                            lblClientName.Text = ""

                            txtClientName.Text = txtClientName.Text.Trim
                            'txtClientName.Text   에는 buyer name 을 넣어주어야 한다.
                            If txtClientName.Text.Trim = "" Then
                                MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                txtClientName.Focus()
                                Exit Sub
                            End If

                            ' The lookup dialog exchanges values through the shared SendValue1 and
                            ' ReciveValue1/ReciveValue2. Resetting them first means an empty
                            ' ReciveValue1 after the dialog can only mean nothing was chosen.
                            InitReciveValue()
                            InitSendValue()
                            SendValue1 = txtClientName.Text.Trim
                            My.Forms.fmSlipFindAllClientNorravia.ShowDialog()
                            If ReciveValue1 = "" Then
                                txtClientName.Focus()
                                Exit Sub
                            Else
                                ' ReciveValue1 is the client code that the query filters on;
                                ' ReciveValue2 is the display name used in the label, the text box
                                ' and the export file name.
                                lblClientCode.Text = ReciveValue1
                                lblClientName.Text = ReciveValue2
                                txtClientName.Text = ReciveValue2
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                                Exit Sub
                            End If

                    End Select
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Exit Sub
                End If
        End Select
    End Sub

End Class
