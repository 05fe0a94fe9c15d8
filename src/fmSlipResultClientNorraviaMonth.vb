' Builds and shows a monthly purchase report with one row per vendor and one amount column per day
' of the chosen month, then lets the user export it to Excel. btnResult_Click drives the flow:
' MakeQryStr turns the chosen year and month into pivot SQL, GetData runs it into a DataTable, and
' the table is bound to fGrid through bindingSource1. Number formatting and a grand-total row are
' then applied to every column whose name contains "매입액". SubTotalCalc runs again after each sort,
' filter or change of the total position, so the total row always matches the rows on screen.
Imports C1.Win.C1FlexGrid
Imports System.Globalization
Imports System.Data.SqlClient

Public Class fmSlipResultClientNorraviaMonth

    ''' <summary>
    ''' Sits between the query result and fGrid, and is rebuilt on each search.
    ''' </summary>
    Dim bindingSource1 As New System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Runs the SQL text on a new connection and returns the rows. Fill opens and closes the closed
    ''' connection on its own, so the caller does no connection handling.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim sqlConnection1 As New SqlConnection( _
            modDatabase.SqlConnectString.ConnectionString)
        Dim sqlCommand1 As New SqlCommand(sqlCommand, sqlConnection1)
        Dim salesAdapter As New SqlDataAdapter()
        salesAdapter.SelectCommand = sqlCommand1

        Dim salesTable As New DataTable()
        ' With the invariant culture, the table's sorting and comparing do not depend on the
        ' machine's regional settings.
        salesTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        salesAdapter.Fill(salesTable)
        Return salesTable
    End Function

    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reads the grid font name and size from the registry. "굴림" and 9 are passed as the
        ' fallback values.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9), Single))

        '오늘 날짜 구하기
        Me.udResultYear.Value = Now.Year

        For i As Integer = 1 To 12
            Me.cbResultMonth.Items.Add(i & "월")
        Next

        ' Month items are added in order 1 to 12, so index = month - 1. Other code uses
        ' SelectedIndex + 1 as the month number.
        Me.cbResultMonth.SelectedIndex = Now.Month - 1


        For i As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next
        ' Setting index 0 needs ReportResultBaseKeyArray to hold at least one entry, or this line
        ' throws.
        cboResultType.SelectedIndex = 0

    End Sub


    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click

        ' Unbinding first and cutting the grid to its single header row clears the old result's
        ' rows, subtotal rows and columns before the new table arrives.
        bindingSource1.DataSource = Nothing
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        ' The columns come from the query's column names, so the day columns (one per day, up to
        ' 31) appear without any layout set in code.
        fGrid.AutoGenerateColumns = True

        bindingSource1.DataSource = GetData(Me.MakeQryStr)

        Me.Cursor = Cursors.WaitCursor

        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        ' Binding has to happen before formatting and subtotalling, because both look for columns
        ' by name.
        fGrid.DataSource = bindingSource1

        SetDecFormat("N0")
        SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()
        ' The first four columns are vendor code, vendor name, trade status and the monthly
        ' subtotal. Freezing them keeps them in view while the day columns scroll.
        fGrid.Cols.Frozen = 4

        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True

    End Sub
    Private Sub SetDecFormat(ByVal C1formatString As String)
        Dim col As Column

        For Each col In fGrid.Cols
            Try
                ' InStr returns the match position, which becomes True when above 0. The match
                ' ignores case and catches each "n일:매입액" column and "매입액소계".
                If InStr(col.Name, "매입액", CompareMethod.Text) Then col.Format = C1formatString
            Catch ex As Exception
                Debug.Print("집계 오류")
                Continue For
            End Try
        Next

    End Sub

    Private Sub SubTotalCalc()

        ' The chosen position has to be set before Subtotal is called, so the total row is placed
        ' above or below the data.
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Clears existing subtotal rows first. Without this, each sort, filter or re-run would add
        ' another total row.
        fGrid.Subtotal(AggregateEnum.Clear)

        Dim col As Column
        For Each col In fGrid.Cols
            Try
                ' Group level 0 with groupOn -1 makes a single grand-total row labelled "합계". Each
                ' matching column adds its sum to that same row.
                If InStr(col.Name, "매입액", CompareMethod.Text) Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
                Continue For
            End Try
        Next
        ' When the total sits above the data, it is the first scrollable row, and freezing one row
        ' keeps it visible while scrolling.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If


    End Sub

    Private Sub CheckVisible()

    End Sub

    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        ' Sorting moves the subtotal row along with the data, so the totals are cleared and
        ' rebuilt.
        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            ' Any error from rebuilding the totals after a filter is ignored, and the grid stays
            ' as it was.
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim FBD As New FolderBrowserDialog
        FBD.ShowNewFolderButton = True
        Dim dlgRet As DialogResult = FBD.ShowDialog()

        Dim stResultFileName As String = ""
        ' The month number comes from SelectedIndex + 1, so the third item gives "3월간" in the file
        ' name. The year is not part of the name.
        stResultFileName = "업체별_" & cbResultMonth.SelectedIndex + 1 & "월간_" & "일별매입집계표.XLSX"

        ' Nothing is saved if the folder dialog is cancelled.
        If dlgRet = Windows.Forms.DialogResult.OK Then

            Try
                ' IncludeFixedCells writes the header row. VisibleOnly leaves out hidden rows and
                ' columns, so a filtered grid exports only what is shown.
                fGrid.SaveExcel(FBD.SelectedPath & "\" & stResultFileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(stResultFileName & " 파일 저장성공..." & ControlChars.NewLine & _
                                ControlChars.NewLine & FBD.SelectedPath & "에 저장되었습니다", _
                                "저장성공", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                FBD = Nothing
            End Try
        End If

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the three-level SQL. The inner query prices each purchase line in the date range. The
    ''' middle query pivots those lines into one sum per vendor per day. The outer query adds the
    ''' row total and joins the vendor master.
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim stQry As String = ""

        Dim stSDate As String, stEDate As String

        Dim i As Integer = 1
        Dim lastDay As Integer = 31

        ' Both range ends are worked out from the first day of the chosen month by helper
        ' functions.
        stSDate = modFormFunction.DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        stEDate = modFormFunction.DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")

        ' Reads characters 8–9 of the end date, so it relies on that string starting in yyyy-MM-dd
        ' form. If those characters are "29", lastDay is 29 and 29 day columns are made.
        lastDay = CInt(stEDate.Substring(8, 2))

        stQry &= "-------------------------------------------------------------                                              " & ControlChars.NewLine
        stQry &= "/*품목별 월간 일별 매입 집계표*/                                                                           " & ControlChars.NewLine
        stQry &= "-------------------------------------------------------------                                              " & ControlChars.NewLine
        stQry &= "--DECLARE @집계년도 NVARCHAR(4)                                                                            " & ControlChars.NewLine
        stQry &= "--SET @집계년도 = '2014'                                                                                   " & ControlChars.NewLine
        stQry &= "-------------------------------------------------------------                                              " & ControlChars.NewLine

        stQry &= "SELECT                                                                                                     " & ControlChars.NewLine

        stQry &= "       최종집계표.업체코드                                                                                 " & ControlChars.NewLine
        stQry &= "      ,매입처.업체명                                                                                       " & ControlChars.NewLine
        stQry &= "      ,( CASE WHEN 매입처.계속거래 IS NULL THEN '거래중' ELSE '거래정지' END )    AS 거래                  " & ControlChars.NewLine
        ' Writes the row total as "0 +[1일:매입액]+[2일:매입액]..." over the same days as the columns
        ' below. The leading 0 keeps the expression valid however many days follow.
        stQry &= "      ,( 0 "
        For i = 1 To lastDay
            stQry &= "+[" & CStr(i) & "일:매입액]"
        Next
        stQry &= " ) AS 매입액소계                                                                                                    " & ControlChars.NewLine
        For i = 1 To lastDay
            Debug.Print(CStr(i))
            stQry &= ",[" & CStr(i) & "일:매입액]"
        Next
        stQry &= ControlChars.NewLine
        stQry &= "FROM                                                                                                                       " & ControlChars.NewLine
        stQry &= "(                                                                                                                          " & ControlChars.NewLine
        stQry &= "    SELECT                                                                                                                 " & ControlChars.NewLine
        stQry &= "           품목일별매입현황.업체코드                                                                                                          " & ControlChars.NewLine
        For i = 1 To lastDay
            ' Style 120 cut to 10 characters gives yyyy-mm-dd, so RIGHT(...,2) is the day.
            ' Format(i,"0#") zero-pads it, so i = 3 gives '03' and matches the third day. Days
            ' with no purchases add 0, not NULL.
            stQry &= "          ,SUM(CASE WHEN RIGHT(품목일별매입현황.매입일,2) = '" & Format(i, "0#") & "' THEN 품목일별매입현황.매입소계 ELSE 0 END) AS [" & CStr(i) & "일:매입액]  " & ControlChars.NewLine
        Next
        stQry &= "    FROM                                                                                                                   " & ControlChars.NewLine
        stQry &= "    (                                                                                                                      " & ControlChars.NewLine
        stQry &= "        SELECT                                                                                                             " & ControlChars.NewLine
        stQry &= "             CONVERT(NVARCHAR(10),SH.구매일 ,120)                       AS 매입일                                             " & ControlChars.NewLine
        stQry &= "            ,SH.구입처code                                              AS 업체코드                                           " & ControlChars.NewLine
        ' ISNULL turns a NULL quantity or unit price into 0, so such lines add nothing instead of
        ' voiding the day's sum.
        stQry &= "            ,CONVERT(DECIMAL(18,3) ,ISNULL(SD.구입량 * SD.구입단가,0) ) AS 매입소계                                           " & ControlChars.NewLine
        stQry &= "        FROM                                                                                                               " & ControlChars.NewLine
        stQry &= "            [buy-SUB]              AS SD                                                                                   " & ControlChars.NewLine
        ' The date filter on SH in WHERE drops detail lines that have no header row. The result is
        ' that only lines with a header inside the range are counted.
        stQry &= "            LEFT JOIN [buy]        AS SH                                                                                   " & ControlChars.NewLine
        stQry &= "            ON                                                                                                             " & ControlChars.NewLine
        stQry &= "            SD.[Serial No]  = SH.[Serial No]                                                                               " & ControlChars.NewLine
        stQry &= "        WHERE                                                                                                              " & ControlChars.NewLine
        stQry &= "            SH.구매일 >= ( '" & stSDate & "' )                                                                     " & ControlChars.NewLine
        stQry &= "            AND                                                                                                            " & ControlChars.NewLine
        stQry &= "            SH.구매일 <= ( '" & stEDate & "' )                                                                      " & ControlChars.NewLine
        stQry &= "    ) AS 품목일별매입현황                                                                                                  " & ControlChars.NewLine
        ' Grouping by vendor alone gives one row per vendor who has purchases in the month.
        ' Vendors with none do not appear.
        stQry &= "    GROUP BY                                                                                                               " & ControlChars.NewLine
        stQry &= "          품목일별매입현황.업체코드                                                                                        " & ControlChars.NewLine
        stQry &= ")  AS 최종집계표                                                                                           " & ControlChars.NewLine
        ' The LEFT JOIN keeps vendors missing from the master table, so their name is NULL and
        ' their status is "거래중", because 계속거래 is NULL.
        stQry &= "LEFT JOIN                                                                                            " & ControlChars.NewLine
        stQry &= "업체코드 AS 매입처                                                                                   " & ControlChars.NewLine
        stQry &= "ON 최종집계표.업체코드 = 매입처.업체코드                                                                                           " & ControlChars.NewLine

        Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")
        Debug.Print(stQry)
        Debug.Print("------  품목별 월간 일별 매입 집계표---------------------------------------")
        Return stQry
    End Function


    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
End Class
