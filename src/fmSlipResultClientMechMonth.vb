' Builds a per-customer sales table for one month, with one column for each day. MakeQryStr
' generates the query text from the selected year and month, and GetData runs it into a DataTable.
' btnResult_Click binds that table to fGrid through bindingSource1, then formats the sales-amount
' columns and adds total rows for them. Because the subtotal rows are real grid rows, SubTotalCalc
' clears and rebuilds them after every sort, filter or position change. Quantity columns are shown
' or hidden by a checkbox. Export writes only the visible cells to an Excel file.
Option Compare Text

Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class fmSlipResultClientMechMonth
    ''' <summary>
    ''' Sits between the query's DataTable and fGrid. Its DataSource is cleared before each new
    ''' query, so the old table is released before the new one is bound.
    ''' </summary>
    Dim bindingSource1 As New BindingSource

    ''' <summary>
    ''' Runs the given SQL text and returns every row as a new DataTable. SqlDataAdapter.Fill opens
    ''' the connection when it is closed and closes it again afterwards, so the caller never manages
    ''' the connection. A bad query or connection failure throws to the caller, because nothing here
    ''' catches it.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        ' Specify your connection string.  
        Dim connectionString As String = modDatabase.SqlConnectString.ConnectionString
        Dim connection As New SqlConnection(connectionString)

        Dim command As New SqlCommand(sqlCommand, connection)
        Dim adapter As New SqlDataAdapter

        adapter.SelectCommand = command

        ' Fill the DataTable.  
        Dim dt As New DataTable
        ' The invariant culture makes the DataTable's string comparisons independent of the
        ' machine's regional settings.
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(dt)
        Return dt
    End Function


    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Font name and size come from registry values, with 굴림 and 9 as defaults. CSng throws if
        ' the stored size is not numeric.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9)))

        ' The month list is indexed 0 to 11 for months 1 to 12. Every later use adds 1 to
        ' SelectedIndex to get the month number.
        udResultYear.Value = Now.Year
        For i As Integer = 1 To 12
            cbResultMonth.Items.Add(i & "월")
        Next
        cbResultMonth.SelectedIndex = Now.Month - 1

        ' The type list must hold at least one key, or setting SelectedIndex to 0 below throws.
        For i As Integer = 0 To ReportResultBaseKeyArray.Count() - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next
        cboResultType.SelectedIndex = 0
    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' Unbinding and cutting the grid back to its single header row drops the previous result's
        ' columns and subtotal rows. AutoGenerateColumns then builds the columns fresh from the
        ' new table.
        bindingSource1.DataSource = Nothing

        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        bindingSource1.DataSource = GetData(MakeQryStr())

        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False


        ' The order matters. Columns must exist before formatting, subtotals must be added before
        ' autosizing so the total rows are measured, and visibility is applied last.
        fGrid.DataSource = bindingSource1
        SetDecFormat()
        SubTotalCalc()
        '자동 칼럼 너비 조절
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()

        ' Four columns stay frozen, so the identifying columns remain in view while scrolling
        ' across up to 31 day columns.
        fGrid.Cols.Frozen = 4
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub

    ''' <summary>
    ''' Matches 매출액소계 and every [n일:매출액] column. N0 shows a value such as 1234567 as 1,234,567, with
    ''' no decimals.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each cCol As Column In fGrid.Cols
            Try
                ' Without a compare argument, InStr follows Option Compare Text, so the match is a
                ' text comparison and is not case-sensitive.
                If InStr(cCol.Name, "매출액") <> 0 Then
                    cCol.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Clearing first is required. Without it, each call would add another set of total rows on top
    ''' of the existing ones.
    ''' </summary>
    Private Sub SubTotalCalc()
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        fGrid.Subtotal(AggregateEnum.Clear)


        For Each cCol As Column In fGrid.Cols
            Try
                If InStr(cCol.Name, "매출액") <> 0 Then
                    ' Group level 0 with groupOn -1 treats the whole grid as one group. This
                    ' yields a single grand-total row labeled 합계 for each sales column, placed
                    ' above or below the data by SubtotalPosition.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, cCol.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked = True Then
            ' When the totals sit on top, freezing one row keeps the total row visible while
            ' scrolling down.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    ''' <summary>
    ''' Hides or shows every column whose name contains 수량. Other columns are left as they are, so
    ''' this is only a visibility toggle.
    ''' </summary>
    Private Sub CheckVisible()
        If chkViewMoneyOnly.Checked = True Then
            For Each cCol As Column In fGrid.Cols
                Try
                    If InStr(cCol.Name, "수량") <> 0 Then
                        cCol.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            For Each cCol As Column In fGrid.Cols
                Try
                    If InStr(cCol.Name, "수량") <> 0 Then
                        cCol.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sorting moves the existing total rows along with the data, so the totals are rebuilt in
    ''' their proper place.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As Global.C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Totals are rebuilt over the rows left after filtering. Any exception raised here is
    ''' discarded.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExport_Click(sender As Object, e As System.EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        Dim dlg As New FolderBrowserDialog
        dlg.ShowNewFolderButton = True
        Dim result As DialogResult = dlg.ShowDialog


        Dim strFileName As String = ""

        ' In VB, + binds tighter than &, so the month number is computed first. For example, index
        ' 2 produces "업체별_3월간_일별매출집계표.XLSX". The year is not part of the name.
        strFileName = "업체별_" & cbResultMonth.SelectedIndex + 1 & "월간_일별매출집계표.XLSX"


        If result = DialogResult.OK Then
            Try
                Try
                    ' VisibleOnly leaves out hidden quantity columns and filtered-out rows.
                    ' IncludeFixedCells keeps the header row.
                    fGrid.SaveExcel(dlg.SelectedPath & "\" & strFileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                    MessageBox.Show(strFileName & " 파일 저장성공..." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                                    dlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("파일저장실패 : " & ex.Message)
                End Try
            Finally
                dlg = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Function MakeQryStr() As String
        '--------------------------------------------------------------------------------
        '1. 매출집계를 위한 기간을 정확히 설정한다.
        '2. 마지막 테이블을 업체코드를 기준으로 조인한다.
        '--------------------------------------------------------------------------------
        Dim qrystr As String = ""

        Dim dtStart As String = ""
        Dim dtEnd As String = ""

        Dim iStartDay As Integer = 1
        Dim iLastDay As Integer = 31

        ' The month is zero-padded, as in "03", to build the first day of the selected month as
        ' text. The helper's result is used directly as the lower date bound in the query.
        dtStart = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")

        dtEnd = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")

        ' This assumes dtEnd is in yyyy-MM-dd form, where characters 8 and 9 are the day. A 30-day
        ' month gives 30 and therefore 30 day columns.
        iLastDay = CInt(dtEnd.Substring(8, 2))

        qrystr = qrystr & "-------------------------------------------------------------                                                              " & vbCrLf
        qrystr = qrystr & "/*품목별 월간 일별 매출 집계표*/                                                                                           " & vbCrLf
        qrystr = qrystr & "-------------------------------------------------------------                                    " & vbCrLf
        qrystr = qrystr & "--DECLARE @집계년도 NVARCHAR(4)                                                                  " & vbCrLf
        qrystr = qrystr & "--SET @집계년도 = '2014'                                                                         " & vbCrLf
        qrystr = qrystr & "-------------------------------------------------------------                                    " & vbCrLf

        qrystr = qrystr & "SELECT                                                                                           " & vbCrLf
        qrystr = qrystr & "       최종집계표.업체코드                                                                       " & vbCrLf
        qrystr = qrystr & "      ,매출처.담당                                                                               " & vbCrLf
        qrystr = qrystr & "      ,매출처.업체명                                                                             " & vbCrLf


        ' Builds the expression "( 0 +[1일:매출액]+...+[n일:매출액] ) AS 매출액소계". The leading 0 keeps the
        ' sum well formed.
        qrystr = qrystr & "      ,( 0 "

        For i As Integer = iStartDay To iLastDay
            qrystr = qrystr & "+[" & i & "일:매출액]"
        Next
        qrystr = qrystr & " ) AS 매출액소계                                                                     " & vbCrLf

        ' Lists the day columns after the monthly total, in day order, so the grid shows them as
        ' 1일 through the last day.
        For i As Integer = iStartDay To iLastDay
            Debug.Print(i)
            qrystr = qrystr & ",[" & i & "일:매출액]"
        Next

        qrystr = qrystr & vbCrLf
        qrystr = qrystr & "FROM                                                                                                                       " & vbCrLf
        qrystr = qrystr & "(                                                                                                                          " & vbCrLf
        qrystr = qrystr & "    SELECT                                                                                                                 " & vbCrLf
        qrystr = qrystr & "           품목일별매출현황.업체코드                                                                                                          " & vbCrLf
        ' Pivots one column per day. Each sale line is added only to the column whose zero-padded
        ' day matches the last two characters of 매출일. For example, Format(7, "0#") gives "07".
        For i As Integer = iStartDay To iLastDay
            qrystr = qrystr & "          ,SUM(CASE WHEN RIGHT(품목일별매출현황.매출일,2) = '" & Format(i, "0#") & "' THEN 품목일별매출현황.매출소계 ELSE 0 END) AS [" & i & "일:매출액]  " & vbCrLf
        Next

        qrystr = qrystr & "    FROM                                                                                                                   " & vbCrLf
        qrystr = qrystr & "    (                                                                                                                      " & vbCrLf
        qrystr = qrystr & "        SELECT                                                                                                             " & vbCrLf
        ' Style 120 starts with yyyy-mm-dd, and NVARCHAR(10) cuts it to that date part. This is
        ' what makes RIGHT(…,2) in the pivot the day of the month.
        qrystr = qrystr & "             CONVERT(NVARCHAR(10),SH.일자 ,120)    AS 매출일                                                               " & vbCrLf
        qrystr = qrystr & "            ,SH.업체code                           AS 업체코드                                                             " & vbCrLf
        ' A null quantity or price counts as 0, so such lines add nothing to a day's sum.
        qrystr = qrystr & "            ,ISNULL(SD.수량 * SD.단가,0)           AS 매출소계                                                             " & vbCrLf

        qrystr = qrystr & "        FROM                                                                                                               " & vbCrLf
        qrystr = qrystr & "            [SALE-SUB]              AS SD                                                                                  " & vbCrLf
        qrystr = qrystr & "            LEFT JOIN [SALE]        AS SH                                                                                  " & vbCrLf
        qrystr = qrystr & "            ON                                                                                                             " & vbCrLf
        qrystr = qrystr & "            SD.[sale no]  = SH.[sale no]                                                                                   " & vbCrLf
        qrystr = qrystr & "        WHERE                                                                                                              " & vbCrLf
        ' The bounds are placed into the SQL as quoted text and compared inclusively against
        ' SH.일자.
        qrystr = qrystr & "            SH.일자 >= ( '" & dtStart & "' )                                                                       " & vbCrLf
        qrystr = qrystr & "            AND                                                                                                            " & vbCrLf
        qrystr = qrystr & "            SH.일자 <= ( '" & dtEnd & "' )                                                                        " & vbCrLf
        qrystr = qrystr & "    ) AS 품목일별매출현황                                                                                                  " & vbCrLf
        ' Grouping by customer code gives one row per customer with at least one sale line in the
        ' range.
        qrystr = qrystr & "    GROUP BY                                                                                                               " & vbCrLf
        qrystr = qrystr & "          품목일별매출현황.업체코드                                                                                        " & vbCrLf
        qrystr = qrystr & ")  AS 최종집계표                                                                                           " & vbCrLf

        ' The customer master supplies 담당 and 업체명. A code with no master row still appears, with
        ' those two columns null.
        qrystr = qrystr & "LEFT JOIN                                                                                            " & vbCrLf
        qrystr = qrystr & "매출처CODE AS 매출처                                                                                           " & vbCrLf
        qrystr = qrystr & "ON 최종집계표.업체코드 = 매출처.업체CODE                                                                                           " & vbCrLf

        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")
        Debug.Print(qrystr)
        Debug.Print("------  품목별 월간 일별 매출 집계표---------------------------------------")
        Return qrystr
    End Function

    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub


    ''' <summary>
    ''' Changing the position rebuilds the totals, which also updates which row is frozen.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
        ' Users without print permission see a message and the handler exits at once.
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
End Class
