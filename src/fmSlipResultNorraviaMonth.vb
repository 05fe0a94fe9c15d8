' Builds a monthly purchase report with one column pair per day of the selected month and shows it
' in a C1FlexGrid. The Search button turns the year, month and grouping mode into one SQL string
' through MakeQryStr, loads it with GetData, and binds the result through bindingSource1. It then
' formats the amount columns, adds a grand-total row and freezes the key columns. Sorting,
' filtering and the position checkbox rebuild that total row. The money-only checkbox hides the
' quantity columns, and Excel export writes only the visible columns, named after the grouping
' mode and month.
Imports System.Data.SqlClient
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Public Class fmSlipResultNorraviaMonth

    ''' <summary>
    ''' Sits between each query's DataTable and fGrid. btnResult_Click empties it before every
    ''' search and then rebinds it to the new table.
    ''' </summary>
    Private bindingSource1 As New BindingSource()

    ''' <summary>
    ''' Runs a SELECT and returns its rows in a new DataTable with an invariant locale. Query and
    ''' connection errors are not caught here, so they surface to the button handler that called it.
    ''' </summary>
    Private Shared Function GetData(sqlCommand As String) As DataTable
        Dim sqlConnection1 As SqlClient.SqlConnection = New SqlClient.SqlConnection(SqlConnectString.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlCommand, sqlConnection1)
        Dim da As New SqlClient.SqlDataAdapter
        da.SelectCommand = cmd
        Dim dt As New DataTable With {
            .Locale = Globalization.CultureInfo.InvariantCulture
        }
        ' Fill opens the closed connection for the query and closes it again afterwards, so the
        ' code never calls Open or Close.
        da.Fill(dt)
        Return dt
    End Function


    ''' <summary>
    ''' Sets up the form before any search, so every value MakeQryStr reads already has a valid
    ''' selection.
    ''' </summary>
    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The grid font name and size come from the registry, with 굴림 and 9 points as the defaults
        ' when no value is stored.
        fGrid.Font = New Font(
            Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"),
            CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9))))

        ' udResultYear is set to the current year, and the month list defaults to the current
        ' month below.
        udResultYear.Value = Now.Year


        For ix As Integer = 1 To 12
            cbResultMonth.Items.Add(CStr(ix) & "월")
        Next
        ' The items are 1월 to 12월 in order, so SelectedIndex + 1 is the month number used by
        ' MakeQryStr and the export file name. For example, index 3 gives month 4.
        cbResultMonth.SelectedIndex = Now.Month - 1

        ' Every Select Case in this class compares the selected item against exactly 품목별, 아이템별,
        ' 계정별 and 그룹별.
        For ix As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(ix))
        Next

        cboResultType.SelectedIndex = 0

    End Sub
    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click

        bindingSource1.DataSource = Nothing

        fGrid.DataSource = Nothing
        ' Keeps only the fixed header row, so no rows or subtotal lines from the previous result
        ' are left before the new binding.
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True

        ' AutoGenerateColumns lets the column set follow the query. The column count therefore
        ' changes with the length of the month and with the grouping mode.
        bindingSource1.DataSource = GetData(MakeQryStr())
        Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        fGrid.DataSource = bindingSource1

        ' Formatting runs before subtotals, so the grand-total row in the 구매액 columns shows the
        ' same N0 number format as the data.
        SetDecFormat()
        ' The totals are built explicitly after binding, because the grid does not keep them when
        ' its data source changes.
        SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()


        ' Freezes the key columns so they stay visible while the day columns scroll. 품목별 has both
        ' 품목코드 and 품명 at the front, so it freezes two columns; the other modes have one key
        ' column.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                fGrid.Cols.Frozen = 2
            Case "아이템별"
                fGrid.Cols.Frozen = 1
            Case "계정별"
                fGrid.Cols.Frozen = 1
            Case "그룹별"
                fGrid.Cols.Frozen = 1
        End Select

        ' Reapplies the money-only setting, because the newly generated columns all start out
        ' visible.
        CheckVisible()

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub
    ''' <summary>
    ''' Matches columns whose name contains 수량, without regard to case. That covers every [n일:수량]
    ''' column and 수량소계. When the box is checked those columns are hidden; otherwise they are shown
    ''' again.
    ''' </summary>
    Private Sub CheckVisible()
        If chkViewMoneyOnly.Checked Then
            For Each c As Column In fGrid.Cols
                Try
                    If InStr(c.Name, "수량", CompareMethod.Text) <> 0 Then
                        c.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            For Each c As Column In fGrid.Cols
                Try
                    If InStr(c.Name, "수량", CompareMethod.Text) <> 0 Then
                        c.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next

        End If
    End Sub

    ''' <summary>
    ''' Sorting moves rows around, so the total row is cleared and rebuilt in its chosen position.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Filtering changes which rows are visible, so the total is recomputed. Any error while doing
    ''' so is swallowed and does not reach the user.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only hides or shows columns; no query is run again.
    ''' </summary>
    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Moves the grand-total row between the top and the bottom by rebuilding all subtotals.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' When the user lacks print permission, shows a message and returns.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

    End Sub

    ''' <summary>
    ''' Checks export permission first, then asks for a folder. The file is written only if the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim fbd As New FolderBrowserDialog()
        fbd.ShowNewFolderButton = True
        Dim dr As DialogResult = fbd.ShowDialog

        Dim pName As String = ""
        ' Builds the file name from the grouping mode and month number. For example, 계정별 with
        ' month index 10 gives 계정별_11월간_일별매입집계표.XLSX.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                pName = "품목별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매입집계표.XLSX"
            Case "아이템별"
                pName = "아이템별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매입집계표.XLSX"
            Case "계정별"
                pName = "계정별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매입집계표.XLSX"
            Case "그룹별"
                pName = "그룹별_" & CStr(cbResultMonth.SelectedIndex + 1) & "월간_일별매입집계표.XLSX"
        End Select

        If dr = DialogResult.OK Then
            Try
                ' IncludeFixedCells writes the header row. VisibleOnly leaves out columns hidden
                ' by the money-only option, so the file matches what is on screen. An existing
                ' file with the same name is the subject of SaveExcel, and any exception is shown
                ' to the user.
                fGrid.SaveExcel(fbd.SelectedPath & "\" & pName.Trim, FileFlags.IncludeFixedCells + FileFlags.VisibleOnly)
                MessageBox.Show(pName & " 파일 저장성공..." & vbCrLf & vbCrLf & fbd.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch exp As Exception
                MessageBox.Show("파일저장실패 : " & exp.Message)
            Finally
                fbd = Nothing

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Disposing the form closes it.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a three-level query. The innermost level lists each purchase line for the month. The
    ''' middle level pivots those lines into per-day sums grouped by the selected key. The outer
    ''' level replaces null keys with '미지정' and adds the month subtotals.
    ''' </summary>
    Private Function MakeQryStr() As String

        Dim rs As String = ""

        Dim indexDay As Integer = 1, EndDayIndex As Integer = 31
        ' Both bounds come from helper functions given the first of the selected month.
        Dim startDay As String = DateFirstDayOfString(CStr(udResultYear.Value) & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        Dim EndDay As String = DateLastDayOfString(CStr(udResultYear.Value) & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")

        ' Characters 8 and 9 are the day part of a yyyy-MM-dd string. For example, a last day of
        ' the form yyyy-04-30 gives 30, so April gets day columns 1 to 30 only.
        EndDayIndex = CInt(EndDay.Substring(8, 2)) '// 월 마지막날 숫자

        rs &= "-------------------------------------------------------------                                                              " & vbCrLf
        rs &= "/*품목별 월간 일별 매입 집계표*/                                                                                           " & vbCrLf
        rs &= "-------------------------------------------------------------                                                              " & vbCrLf
        rs &= "--DECLARE @집계년도 NVARCHAR(4)                                                                                            " & vbCrLf
        rs &= "--SET @집계년도 = '2014'                                                                                                   " & vbCrLf
        rs &= "-------------------------------------------------------------                                                              " & vbCrLf
        ' The key columns chosen below always come first, followed by 수량소계, 구매액소계 and then the day
        ' pairs. For a 30-day month in 품목별 that makes 5 + 2 + 60 = 67 columns; the other modes
        ' give 1 + 2 + 60 = 63.
        rs &= "SELECT                                                                                                                     " & vbCrLf

        ' In 품목별 the name, item, account and group are carried along as extra columns. In the
        ' other modes only the single grouping key is selected.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                rs &= "       최종집계표.품목코드" & vbTab & "                           AS 품목코드                                                             " & vbCrLf
                rs &= "      ,ISNULL(최종집계표.품명,'미지정')                 AS 품명                                                                  " & vbCrLf
                rs &= "      ,CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.아이템                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 아이템                                                                " & vbCrLf
                rs &= "      ,CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.계정                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 계정                                                                  " & vbCrLf
                rs &= "      ,CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.그룹                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 그룹                                                                  " & vbCrLf
            Case "아이템별"
                rs &= "       CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.아이템 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.아이템                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 아이템                                                                " & vbCrLf
            Case "계정별"
                rs &= "       CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.계정 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.계정                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 계정                                                                  " & vbCrLf
            Case "그룹별"
                rs &= "       CASE                                                                                                                " & vbCrLf
                rs &= "            WHEN 최종집계표.그룹 IS NULL THEN '미지정'                                                                           " & vbCrLf
                rs &= "            ELSE 최종집계표.그룹                                                                                                 " & vbCrLf
                rs &= "       END                                              AS 그룹                                                                  " & vbCrLf
        End Select

        rs &= "      ,(                                                                                                                   " & vbCrLf
        rs &= "        [1일:수량]"
        ' Adds the day columns as a sum expression. For a 30-day month the result is
        ' [1일:수량]+[2일:수량]+...+[30일:수량], and the 구매액 sum below is built the same way.
        For indexDay = 2 To EndDayIndex
            rs &= "+[" & CStr(indexDay) & "일:수량]"
        Next
        rs &= "        ) AS 수량소계                                                                                                      " & vbCrLf
        rs &= "      ,(                                                                                                                   " & vbCrLf
        rs &= "        [1일:구매액]"
        For indexDay = 2 To EndDayIndex
            rs &= "+[" & CStr(indexDay) & "일:구매액]"
        Next
        rs &= "        ) AS 구매액소계                                                                                                    " & vbCrLf

        ' Lists each day's quantity and amount pair in day order. These names must match the
        ' aliases produced in the middle query.
        For indexDay = 1 To EndDayIndex
            Debug.Print(CStr(indexDay))
            rs &= "      , [" & indexDay & "일:수량],[" & indexDay & "일:구매액]                                                          " & vbCrLf
        Next
        rs &= "FROM                                                                                                                       " & vbCrLf
        rs &= "(                                                                                                                          " & vbCrLf
        rs &= "    SELECT                                                                                                                 " & vbCrLf

        ' The key columns selected here must be the same as the GROUP BY list below, or SQL Server
        ' rejects the query.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                rs &= "          품목일별구매현황.품목코드                                                                                                          " & vbCrLf
                rs &= "         ,품목일별구매현황.품명                                                                                                          " & vbCrLf
                rs &= "         ,품목일별구매현황.아이템                                                                                                          " & vbCrLf
                rs &= "         ,품목일별구매현황.계정                                                                                                          " & vbCrLf
                rs &= "         ,품목일별구매현황.그룹                                                                                                          " & vbCrLf
            Case "아이템별"
                rs &= "          품목일별구매현황.아이템                                                                                                          " & vbCrLf
            Case "계정별"
                rs &= "          품목일별구매현황.계정                                                                                                          " & vbCrLf
            Case "그룹별"
                rs &= "          품목일별구매현황.그룹                                                                                                          " & vbCrLf
        End Select
        ' Pivots the rows by day. Each purchase line adds to just the one column whose two-digit
        ' day matches, and it contributes 0 to all the others.
        For indexDay = 1 To EndDayIndex
            ' Format "0#" pads the day to two digits, for example 5 becomes '05'. This matches
            ' RIGHT(구매일,2), because the inner query cuts the date to the 10-character yyyy-mm-dd
            ' form.
            rs &= "        ,SUM(CASE WHEN RIGHT(품목일별구매현황.구매일,2) = '" & Format(indexDay, "0#") & "' THEN 품목일별구매현황.구매수량 ELSE 0 END) AS [" & CStr(indexDay) & "일:수량]    " & vbCrLf
            rs &= "        ,SUM(CASE WHEN RIGHT(품목일별구매현황.구매일,2) = '" & Format(indexDay, "0#") & "' THEN 품목일별구매현황.구매소계 ELSE 0 END) AS [" & CStr(indexDay) & "일:구매액]  " & vbCrLf
        Next
        rs &= "    FROM                                                                                      " & vbCrLf

        rs &= "    (                                                                                         " & vbCrLf
        rs &= "        SELECT                                                                                " & vbCrLf
        ' Style 120 begins with yyyy-mm-dd, and NVARCHAR(10) drops the time part, so the last two
        ' characters are always the day.
        rs &= "             CONVERT(NVARCHAR(10),SH.구매일,120)   AS 구매일                                  " & vbCrLf
        rs &= "            ,SD.품목코드                           AS 품목코드                                " & vbCrLf
        rs &= "            ,품목.품명                             AS 품명                                    " & vbCrLf
        rs &= "            ,품목.item                             AS 아이템                                  " & vbCrLf
        rs &= "            ,품목.계정                             AS 계정                                    " & vbCrLf
        rs &= "            ,품목.그룹                             AS 그룹                                    " & vbCrLf
        ' A null quantity, or a null quantity or unit price in the product, becomes 0. This keeps
        ' null values out of the day sums.
        rs &= "            ,ISNULL(SD.구입량,0)                   AS 구매수량                                " & vbCrLf
        rs &= "            ,ISNULL(SD.구입량 * SD.구입단가,0)     AS 구매소계                                " & vbCrLf
        rs &= "        FROM                                                                                  " & vbCrLf
        rs &= "            [BUY-SUB]              AS SD                                                      " & vbCrLf
        ' The WHERE clause compares SH.구매일, so detail lines without a matching header produce a
        ' null date and drop out of the result.
        rs &= "            LEFT JOIN [BUY]        AS SH                                                      " & vbCrLf
        rs &= "            ON                                                                                " & vbCrLf
        rs &= "            SD.[SERIAL NO]  = SH.[SERIAL NO]                                                  " & vbCrLf
        rs &= "            LEFT JOIN 품목코드     AS 품목                   ----  <-  수정부분               " & vbCrLf
        rs &= "            ON                                               ----  <-  수정부분               " & vbCrLf
        rs &= "            SD.품목코드   =  품목.품목코드                   ----  <-  수정부분               " & vbCrLf
        rs &= "        WHERE                                                                                 " & vbCrLf
        ' Both bounds are inclusive, so purchases dated on startDay and on EndDay are both
        ' counted.
        rs &= "            SH.구매일 >= ( '" & startDay & "' )                                        " & vbCrLf
        rs &= "            AND                                                                               " & vbCrLf
        rs &= "            SH.구매일 <= ( '" & EndDay & "' )                                         " & vbCrLf
        rs &= "    ) AS 품목일별구매현황                                                                     " & vbCrLf
        rs &= "    GROUP BY                                                                                  " & vbCrLf
        Select Case cboResultType.SelectedItem
            Case "품목별"
                rs &= "          품목일별구매현황.품목코드                                                   " & vbCrLf
                rs &= "         ,품목일별구매현황.품명                                                       " & vbCrLf
                rs &= "         ,품목일별구매현황.아이템                                                     " & vbCrLf
                rs &= "         ,품목일별구매현황.계정                                                       " & vbCrLf
                rs &= "         ,품목일별구매현황.그룹                                                       " & vbCrLf
            Case "아이템별"
                rs &= "          품목일별구매현황.아이템                                                     " & vbCrLf
            Case "계정별"
                rs &= "          품목일별구매현황.계정                                                       " & vbCrLf
            Case "그룹별"
                rs &= "          품목일별구매현황.그룹                                                       " & vbCrLf
        End Select
        rs &= ")                  AS 최종집계표                                                              " & vbCrLf

        Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")
        Debug.Print(rs)
        Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")

        Return rs
    End Function
    ''' <summary>
    ''' Gives every column whose name contains 구매액 the N0 format, which shows thousands separators
    ''' and no decimals. This applies to the day amount columns and to 구매액소계.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each c As Column In fGrid.Cols
            Try
                If InStr(c.Name, "구매액", CompareMethod.Text) <> 0 Then
                    c.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the single grand-total row labelled 합계. Only columns whose name contains 구매액 are
    ''' summed, so quantity columns get no totals.
    ''' </summary>
    Private Sub SubTotalCalc()

        ' Removes any earlier subtotal rows first. Without this, every sort, filter or checkbox
        ' change would add another total row.
        fGrid.Subtotal(AggregateEnum.Clear)
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If
        ' The position has to be set before the Subtotal calls below, because it decides where
        ' those calls insert the row.
        For Each c As Column In fGrid.Cols
            Try
                If InStr(c.Name, "구매액", CompareMethod.Text) <> 0 Then
                    ' Level 0 with group column -1 makes a grand total over all data rows rather
                    ' than totals per group.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, c.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' When the total sits above the data, freezing the first scrollable row keeps it in view
        ' while scrolling. When the total is below the data, no rows are frozen.
        If chkSumPosTop.Checked = True Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If

    End Sub

End Class
