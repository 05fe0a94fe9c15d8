' Builds a monthly sales report in a FlexGrid, with one row per product, item, account or group
' and a quantity and sales-amount column pair for each day of the chosen month. The result button
' runs MakeQryStr through GetData, binds the table, and then applies number formats, grand-total
' rows, frozen columns and quantity-column visibility. Sorting, filtering and the two checkboxes
' re-apply totals or visibility to the bound data without querying again. Those later steps find
' their columns only by the "판매액" and "수량" text in the aliases the query generates. The Select
' Case branches in several methods must all match the labels loaded into cboResultType.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class fmSlipResultMechMonth
    ''' <summary>
    ''' Links the DataTable from GetData to fGrid. It is set to Nothing before each query, so the
    ''' previous result is released before the new one is bound.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()

    ''' <summary>
    ''' Runs the given SELECT text and returns the whole result set as a new DataTable. It is Shared
    ''' because it uses only its argument and the connection string.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim sqlConnection1 As SqlConnection = New SqlConnection(SqlConnectString.ConnectionString)
        Dim sqlCommand1 As SqlCommand = New SqlCommand(sqlCommand, sqlConnection1)
        Dim sqlDataAdapter1 As SqlDataAdapter = New SqlDataAdapter
        sqlDataAdapter1.SelectCommand = sqlCommand1

        Dim dataTable As DataTable = New DataTable
        ' The invariant culture gives the table culture-neutral comparison and formatting rules,
        ' whatever the workstation locale is.
        dataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Fill opens the connection itself when it is closed and closes it again afterwards, so no
        ' explicit Open call is needed here.
        sqlDataAdapter1.Fill(dataTable)

        Return dataTable
    End Function



    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The font name and size come from Reg_Get_Value, with "굴림" and 9 passed as the final
        ' arguments of the two calls.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
        udResultYear.Value = Now.Year

        ' The items are added as "1월" to "12월" in order, so SelectedIndex + 1 is the month number
        ' that MakeQryStr and the export file name use.
        For i As Integer = 1 To 12 Step 1
            cbResultMonth.Items.Add(CStr(i) & "월")
        Next

        ' Now.Month - 1 maps the current month onto that zero-based index. For example, month 5
        ' selects index 4, which is "5월".
        cbResultMonth.SelectedIndex = Now.Month - 1

        '/////////  드랍다운 노출 항목. modVar 에서 정의된다.
        Dim intCnt As Integer = ReportResultBaseKeyArray.Count()

        ' Each entry becomes a report mode. Only "품목별", "아이템별", "계정별" and "그룹별" have branches in
        ' MakeQryStr, btnResult_Click and btnExport_Click, so any entry added here needs matching
        ' branches there.
        For iCnt As Integer = 0 To intCnt - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(iCnt))
        Next

        ' Setting index 0 requires ReportResultBaseKeyArray to hold at least one entry, because
        ' the combo box rejects an index with no item.
        cboResultType.SelectedIndex = 0

    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        ' Both data sources are cleared and the rows cut to one before binding.
        ' AutoGenerateColumns then rebuilds the columns from the new table, whose columns change
        ' with the mode and with the month length, for example 28 or 31 day pairs.
        bindingSource1.DataSource = Nothing
        '//  clear grid datasource
        fGrid.DataSource = Nothing
        '//  row count 리셋
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        ' The inputs are disabled and the wait cursor shown before the query runs.
        Cursor = Cursors.WaitCursor
        ' The inputs are locked while the query runs, so the mode, month and year cannot change
        ' between building the SQL and formatting the result.
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False
        bindingSource1.DataSource = GetData(MakeQryStr)

        fGrid.DataSource = bindingSource1
        ' Formatting and totals run only after binding, because both look up the generated columns
        ' by name.
        SetDecFormat()  '// 숫자포맷 설정
        SubTotalCalc()  '// 소계표시위치 
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        ' 품목별 freezes two leading columns so the code and name stay visible while the day columns
        ' scroll. The single-key modes freeze only their key column.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                fGrid.Cols.Frozen = 2   '' 아이템 정렬때문에. 어차피 정렬 후에 다시 소계찍음.
            Case "아이템별"
                fGrid.Cols.Frozen = 1
            Case "계정별"
                fGrid.Cols.Frozen = 1
            Case "그룹별"
                fGrid.Cols.Frozen = 1
        End Select

        ' CheckVisible runs after every query because newly generated columns start visible,
        ' whatever state chkViewMoneyOnly is in.
        CheckVisible()

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub

    ''' <summary>
    ''' Gives every column whose name contains "판매액" the N0 format, which shows thousands separators
    ''' and no decimals. That covers each [N일:판매액] column and 판매액소계. InStr returns a 1-based
    ''' position or 0, so any nonzero result counts as a match.
    ''' </summary>
    Private Sub SetDecFormat()
        Dim objCol As Column
        For Each objCol In fGrid.Cols
            Try
                If InStr(objCol.Name, "판매액", CompareMethod.Text) Then
                    objCol.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grand totals on the rows currently in the grid. It is called after a query,
    ''' after each sort or filter, and when chkSumPosTop changes.
    ''' </summary>
    Private Sub SubTotalCalc()

        ' The total row goes above or below the data according to chkSumPosTop. This must be set
        ' before the Subtotal calls below create the row.
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        '/////////////////////////////////////////////////////////

        fGrid.Subtotal(AggregateEnum.Clear)
        ' Existing subtotal rows were cleared just before this loop. Repeated calls therefore
        ' replace the totals instead of adding another set.
        Dim objCol As Column
        For Each objCol In fGrid.Cols
            Try
                If InStr(objCol.Name, "판매액", CompareMethod.Text) Then
                    ' Level 0 with group column -1 makes a grand total captioned "합계" rather than
                    ' per-group subtotals. Only sales-amount columns are summed, and quantity
                    ' columns get no total.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, objCol.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        ' With the totals above the data, freezing the first scrollable row keeps the total row in
        ' view while scrolling. With the totals below, nothing is frozen.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If

    End Sub

    ''' <summary>
    ''' Hides or shows every column whose name contains "수량", which covers each [N일:수량] column and
    ''' 수량소계. Key columns and sales columns are not touched.
    ''' </summary>
    Private Sub CheckVisible()
        If chkViewMoneyOnly.Checked Then
            Dim objCol As Column
            For Each objCol In fGrid.Cols
                Try
                    If InStr(objCol.Name, "수량", CompareMethod.Text) Then
                        objCol.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            Dim objCol As Column
            For Each objCol In fGrid.Cols
                Try
                    If InStr(objCol.Name, "수량", CompareMethod.Text) Then
                        objCol.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, including any total row, so the totals are rebuilt from the new
    ''' order.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' The totals are rebuilt after a filter change so they follow the current rows.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception
            '' 에러발생무시
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click

        ' The export permission is checked before the folder dialog opens, so a user without it
        ' never chooses a path.
        If (UserPermission.P_EXPORT = False) Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '///////////////////////////////////////////////////////////////////////////////

        Dim fd As New FolderBrowserDialog
        fd.ShowNewFolderButton = True

        ' The file name below is built even when the dialog is cancelled. It is used only when the
        ' result is OK.
        Dim dr As DialogResult = fd.ShowDialog()
        Dim strFileNm As String = ""

        ' The name is the mode label, then the month number, then a fixed suffix. For example,
        ' index 2 in "계정별" mode gives "계정별_3월간_일별매출집계표.XLSX". A label with no branch leaves
        ' strFileNm empty.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                strFileNm = "품목별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매출집계표.XLSX"
            Case "아이템별"
                strFileNm = "아이템별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매출집계표.XLSX"
            Case "계정별"
                strFileNm = "계정별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매출집계표.XLSX"
            Case "그룹별"
                strFileNm = "그룹별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매출집계표.XLSX"
        End Select

        If (dr = DialogResult.OK) Then
            Try

                ' IncludeFixedCells writes the header row, and VisibleOnly skips hidden columns.
                ' With chkViewMoneyOnly checked, the file therefore has no quantity columns.
                fGrid.SaveExcel(fd.SelectedPath & "\" & strFileNm.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)

                MessageBox.Show(strFileNm & " 파일 저장성공..." & vbCrLf & vbCrLf & fd.SelectedPath & "에 저장되었습니다",
                                "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                ' Any save failure, such as a locked file or a bad path, is reported with the
                ' exception message rather than thrown.
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fd = Nothing
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Dispose closes the form and releases its controls.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        '/*--------------------------------------------------------------------------------*/
        Dispose()
    End Sub

    ''' <summary>
    ''' Builds the report query in three nested levels. The innermost level lists sale lines in the
    ''' month with their product attributes. The middle level groups by the chosen key and pivots
    ''' the lines into one SUM(CASE) column per day. The outer level replaces NULL keys with '미지정'
    ''' and adds the month totals.
    ''' </summary>
    Private Function MakeQryStr() As String
        '/*--------------------------------------------------------------------------------*/
        MakeQryStr = ""
        Dim strStartDay, strEndDay As String
        Dim i As Integer = 1
        Dim lastday As Integer = 31

        ' Format with "0#" pads the month to two digits, so index 2 gives "03" and the string
        ' passed on is "yyyy-03-01".
        strStartDay = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")

        strEndDay = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")

        ' Substring(8, 2) expects strEndDay to hold the day in characters 8 and 9, as in
        ' yyyy-MM-dd. A day part of "30" gives lastday 30, so the loops below emit exactly 30 day
        ' pairs, and the initial 31 is never used.
        lastday = CInt(strEndDay.Substring(8, 2))

        ' The leading lines are SQL comments and only make the printed query easier to read.
        MakeQryStr += "-------------------------------------------------------------                                        " & vbCrLf
        MakeQryStr += "/*품목별 월간 일별 매출 집계표*/                                                                     " & vbCrLf
        MakeQryStr += "-------------------------------------------------------------                                        " & vbCrLf
        MakeQryStr += "--DECLARE @집계년도 NVARCHAR(4)                                                                      " & vbCrLf
        MakeQryStr += "--SET @집계년도 = '2014'                                                                             " & vbCrLf
        MakeQryStr += "-------------------------------------------------------------                                        " & vbCrLf
        MakeQryStr += "SELECT                                                                                               " & vbCrLf

        ' The outer key columns turn a NULL item, account or group into '미지정'. In 품목별 mode, ISNULL
        ' does the same for the name, and the product code passes through unchanged.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                MakeQryStr += "       최종집계표.품목코드" & vbTab & "                           AS 품목코드                          " & vbCrLf
                MakeQryStr += "      ,ISNULL(최종집계표.품명,'미지정')                 AS 품명                              " & vbCrLf
                MakeQryStr += "      ,CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                                     " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.아이템                                                           " & vbCrLf
                MakeQryStr += "       END                                              AS 아이템                            " & vbCrLf
                MakeQryStr += "      ,CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                                       " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.계정                                                             " & vbCrLf
                MakeQryStr += "       END                                              AS 계정                              " & vbCrLf
                MakeQryStr += "      ,CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                                       " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.그룹                                                             " & vbCrLf
                MakeQryStr += "       END                                              AS 그룹                              " & vbCrLf
            Case "아이템별"
                MakeQryStr += "       CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                                     " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.아이템                                                           " & vbCrLf
                MakeQryStr += "       END                                              AS 아이템                            " & vbCrLf
            Case "계정별"
                MakeQryStr += "       CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                                       " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.계정                                                             " & vbCrLf
                MakeQryStr += "       END                                              AS 계정                              " & vbCrLf
            Case "그룹별"
                MakeQryStr += "       CASE                                                                                  " & vbCrLf
                MakeQryStr += "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                                       " & vbCrLf
                MakeQryStr += "            ELSE 최종집계표.그룹                                                             " & vbCrLf
                MakeQryStr += "       END                                              AS 그룹                              " & vbCrLf
        End Select
        MakeQryStr += "      ,(                                                                                             " & vbCrLf
        ' Builds the month quantity total as a chain of day columns. For example, lastday 3 gives
        ' "[1일:수량]+[2일:수량]+[3일:수량]".
        MakeQryStr += "        [1일:수량]"
        For i = 2 To lastday Step 1
            MakeQryStr += "+" & "[" & CStr(i) & "일:수량]"
        Next
        MakeQryStr += "        ) AS 수량소계                                                                                " & vbCrLf
        MakeQryStr += "      ,(                                                                                             " & vbCrLf
        ' The sales total is built the same way from the [N일:판매액] columns. Its alias contains
        ' "판매액", so it is formatted and summed like the day columns.
        MakeQryStr += "        [1일:판매액]"
        For i = 2 To lastday Step 1
            MakeQryStr += "+" & "[" & CStr(i) & "일:판매액]"
        Next
        MakeQryStr += "        ) AS 판매액소계                                                                              " & vbCrLf

        ' Each day adds a quantity column and then a sales column, in day order. These aliases are
        ' the names that SetDecFormat, SubTotalCalc and CheckVisible match on.
        For i = 1 To lastday Step 1
            Debug.Print(CStr(i))
            MakeQryStr += "      , [" & CStr(i) & "일:수량]" & ",[" & CStr(i) & "일:판매액]                                    " & vbCrLf
        Next

        MakeQryStr += "FROM                                                                                                 " & vbCrLf
        MakeQryStr += "(                                                                                                    " & vbCrLf
        MakeQryStr += "    SELECT                                                                                           " & vbCrLf
        ' The key columns chosen here must be the same as the GROUP BY list at the end, because
        ' every column that is not aggregated must be grouped.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                MakeQryStr += "          품목일별판매현황.품목코드                                                          " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.품명                                                              " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.아이템                                                            " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.계정                                                              " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.그룹                                                              " & vbCrLf
            Case "아이템별"
                MakeQryStr += "          품목일별판매현황.아이템                                                            " & vbCrLf
            Case "계정별"
                MakeQryStr += "          품목일별판매현황.계정                                                              " & vbCrLf
            Case "그룹별"
                MakeQryStr += "          품목일별판매현황.그룹                                                              " & vbCrLf
        End Select


        ' Each day column sums only the lines whose 판매일 ends in that day. Format(7, "0#") gives
        ' "07", which matches RIGHT(…, 2) of a style-120 date text. Lines from other days add 0,
        ' so a day without sales shows 0 rather than NULL.
        For i = 1 To lastday Step 1
            MakeQryStr += "        ,SUM(CASE WHEN RIGHT(품목일별판매현황.판매일,2) = '" & Format(i, "0#") & "' THEN 품목일별판매현황.판매수량 ELSE 0 END) AS [" & CStr(i) & "일:수량]    " & vbCrLf
            MakeQryStr += "        ,SUM(CASE WHEN RIGHT(품목일별판매현황.판매일,2) = '" & Format(i, "0#") & "' THEN 품목일별판매현황.판매소계 ELSE 0 END) AS [" & CStr(i) & "일:판매액]  " & vbCrLf
        Next

        MakeQryStr += "    FROM                                                                                         " & vbCrLf
        MakeQryStr += "    (                                                                                            " & vbCrLf
        MakeQryStr += "        SELECT                                                                                   " & vbCrLf
        ' Style 120 produces yyyy-mm-dd text, so its last two characters are the day used by the
        ' pivot above.
        MakeQryStr += "             CONVERT(NVARCHAR(10),SH.일자 ,120)    AS 판매일                                     " & vbCrLf
        MakeQryStr += "            ,SD.code                               AS 품목코드                                   " & vbCrLf
        MakeQryStr += "            ,품목.품명                             AS 품명                                       " & vbCrLf
        MakeQryStr += "            ,품목.item                             AS 아이템                                     " & vbCrLf
        MakeQryStr += "            ,품목.계정                             AS 계정                                       " & vbCrLf
        MakeQryStr += "            ,품목.그룹                             AS 그룹                                       " & vbCrLf
        MakeQryStr += "            ,ISNULL(SD.수량,0)                     AS 판매수량                                   " & vbCrLf
        ' ISNULL makes a line with a missing quantity or price add 0 instead of turning the sums
        ' NULL.
        MakeQryStr += "            ,ISNULL(SD.수량 * SD.단가,0)           AS 판매소계                                   " & vbCrLf
        MakeQryStr += "        FROM                                                                                     " & vbCrLf
        ' Sale lines are joined to their sale header for the date and to 품목코드 for the name, item,
        ' account and group. Lines whose header is missing have a NULL 일자 and are dropped by the
        ' WHERE clause.
        MakeQryStr += "            [SALE-SUB]              AS SD                                                        " & vbCrLf
        MakeQryStr += "            LEFT JOIN [SALE]        AS SH                                                        " & vbCrLf
        MakeQryStr += "            ON                                                                                   " & vbCrLf
        MakeQryStr += "            SD.[sale no]  = SH.[sale no]                                                         " & vbCrLf
        MakeQryStr += "            LEFT JOIN 품목코드      AS 품목                  ----  <-  수정부분                  " & vbCrLf
        MakeQryStr += "            ON                                               ----  <-  수정부분                  " & vbCrLf
        MakeQryStr += "            SD.code       =  품목.품목코드                   ----  <-  수정부분                  " & vbCrLf
        MakeQryStr += "        WHERE                                                                                    " & vbCrLf
        ' Both bounds are inclusive and come from DateFirstDayOfString and DateLastDayOfString.
        MakeQryStr += "            SH.일자 >= ( '" & strStartDay & "' )                                             " & vbCrLf
        MakeQryStr += "            AND                                                                                  " & vbCrLf
        MakeQryStr += "            SH.일자 <= ( '" & strEndDay & "' )                                              " & vbCrLf
        MakeQryStr += "    ) AS 품목일별판매현황                                                                        " & vbCrLf
        MakeQryStr += "    GROUP BY                                                                                     " & vbCrLf
        Select Case cboResultType.SelectedItem
            Case "품목별"
                MakeQryStr += "          품목일별판매현황.품목코드                                                      " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.품명                                                          " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.아이템                                                        " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.계정                                                          " & vbCrLf
                MakeQryStr += "         ,품목일별판매현황.그룹                                                          " & vbCrLf
            Case "아이템별"
                MakeQryStr += "          품목일별판매현황.아이템                                                        " & vbCrLf
            Case "계정별"
                MakeQryStr += "          품목일별판매현황.계정                                                          " & vbCrLf
            Case "그룹별"
                MakeQryStr += "          품목일별판매현황.그룹                                                          " & vbCrLf
        End Select
        MakeQryStr += ")                  AS 최종집계표                                                                 " & vbCrLf
        '/*--------------------------------------------------------------------------------*/

        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")
        ' Debug.Print writes the full generated query to the debug output, where it can be copied
        ' and run on its own.
        Debug.Print(MakeQryStr)
        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")

    End Function

    ''' <summary>
    ''' Applies the visibility change to the grid already loaded, without running the query again.
    ''' </summary>
    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Moves the total row to the new position and updates the frozen rows to match.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' The print permission is checked first, and the handler exits at once without it.
        If (UserPermission.P_REPORTPRINT = False) Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '/*--------------------------------------------------------------------------------*/

    End Sub

End Class
