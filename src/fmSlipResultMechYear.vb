' Builds a yearly sales summary with one row per item, 아이템, 계정 or 그룹 and a quantity and amount
' column for each month, shows it in a C1 FlexGrid and can save it to Excel. btnResult_Click asks
' MakeQryStr for SQL based on cboResultType and udResultYear, runs it through GetData, and binds
' the table to fGrid through bindingSource1. It then calls SetDecFormat and SubTotalCalc, which
' find amount columns by the "판매액" text in their names. SubTotalCalc runs again whenever the
' subtotal position checkbox changes or the grid is sorted or filtered, because it clears and
' rebuilds the grand-total row. The export handler uses the same combo selection and year to build
' its file name.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports C1.C1Excel
Imports System.Globalization

Public Class fmSlipResultMechYear
    ''' <summary>
    ''' Sits between the query result and fGrid. btnResult_Click clears it before each query and
    ''' gives it a new DataTable.
    ''' </summary>
    Dim bindingSource1 As BindingSource = New BindingSource
    ''' <summary>
    ''' Runs one SELECT against the connection string in SqlConnectString and returns the rows as a
    ''' new DataTable. The adapter opens the closed connection for Fill and closes it again. Errors
    ''' from the query are not caught here, so they reach btnResult_Click.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim connection As New SqlConnection(SqlConnectString.ConnectionString)
        Dim command As New SqlCommand(sqlCommand, connection)

        Dim adapter As New SqlDataAdapter()
        adapter.SelectCommand = command
        Dim table As New DataTable()

        ' An invariant locale makes the table's string comparisons and sorting independent of the
        ' machine's regional settings.
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table)

        'Return the filled DataTable
        Return table
    End Function

    ''' <summary>
    ''' Applies the grid font saved in the registry, sets the year to the current year and fills the
    ''' summary-type combo. Selecting index 0 needs at least one entry in ReportResultBaseKeyArray.
    ''' </summary>
    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reg_Get_Value falls back to "굴림" and size 9 when no setting is stored. The size is
        ' converted to Single for the Font constructor.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9), Single))
        udResultYear.Value = Now.Year

        ' Two frozen columns match the first selection's layout, where 품목코드 and 품명 lead each row.
        fGrid.Cols.Frozen = 2
        ' Each item must equal one of the four names tested in MakeQryStr, btnResult_Click and
        ' btnExport_Click. Otherwise no key column is added to the SQL and no file name is chosen.
        For I As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            Me.cboResultType.Items.Add(ReportResultBaseKeyArray(I))
        Next
        Me.cboResultType.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Resets the grid to its header row and turns on AutoGenerateColumns, so the columns are
    ''' rebuilt from the query's aliases. SetDecFormat and SubTotalCalc depend on those alias names.
    ''' The query runs before the wait cursor is set, so the UI is disabled only while the grid is
    ''' laid out.
    ''' </summary>
    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        bindingSource1.DataSource = Nothing
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        ' MakeQryStr reads the combo and year at this moment, so changing them afterwards has no
        ' effect until the button is pressed again.
        bindingSource1.DataSource = GetData(MakeQryStr)

        Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        fGrid.DataSource = bindingSource1
        ' Formatting and subtotals must come after binding, because the columns they search for
        ' exist only once the DataSource is set.
        SetDecFormat()
        SubTotalCalc()
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        ' Keeps the key columns in view when scrolling horizontally. 품목별 has two leading key
        ' columns; the other types have one.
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

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub
    ''' <summary>
    ''' Gives every column whose name contains "판매액" the "N0" format, with thousands separators and
    ''' no decimals. For example, 1234567 is shown as 1,234,567. This covers the twelve monthly
    ''' amount columns and 판매액소계, and it leaves the 수량 columns unformatted. CompareMethod.Text makes
    ''' the match case-insensitive.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each c As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                If InStr(c.Name, "판매액", CompareMethod.Text) <> 0 Then
                    c.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Places the total row above or below the data, then replaces any existing subtotal rows with
    ''' one grand-total row labelled "합계". Clearing first keeps repeated calls from stacking extra
    ''' total rows.
    ''' </summary>
    Private Sub SubTotalCalc()
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        End If

        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
        For Each c As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                If InStr(c.Name, "판매액", CompareMethod.Text) <> 0 Then
                    ' A groupOn of -1 gives one total over all rows at level 0, summing only this
                    ' amount column. Quantity columns get no total.
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, c.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' With the total row on top, freezing one row keeps that row visible while the data
        ' scrolls. With it at the bottom, no row is frozen.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the totals so the row moves to the newly chosen position.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Sorting moves rows, so the totals are cleared and rebuilt to keep the total row at the
    ''' chosen edge.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Rebuilds the totals after filtering. Any exception raised here is ignored.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid to an .XLSX file in a folder the user picks. Users without export permission
    ''' are stopped before the dialog opens.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim FolderDlg As FolderBrowserDialog = New FolderBrowserDialog
        FolderDlg.ShowNewFolderButton = True

        'Show the FolderBrowserDialog.

        Dim result As DialogResult = FolderDlg.ShowDialog()
        ' The name combines the summary type and the year. For type 그룹별 and year value Y, it is
        ' "그룹별_Y년간_월별매출집계표.XLSX".
        Dim FileName As String = ""
        Select Case cboResultType.SelectedItem
            Case "품목별"
                FileName = "품목별_" & udResultYear.Value.ToString & "년간_월별매출집계표.XLSX"
            Case "아이템별"
                FileName = "아이템별_" & udResultYear.Value.ToString & "년간_월별매출집계표.XLSX"
            Case "계정별"
                FileName = "계정별_" & udResultYear.Value.ToString & "년간_월별매출집계표.XLSX"
            Case "그룹별"
                FileName = "그룹별_" & udResultYear.Value.ToString & "년간_월별매출집계표.XLSX"
        End Select
        If (result = DialogResult.OK) Then

            Try
                ' IncludeFixedCells writes the header row, and VisibleOnly skips rows hidden by
                ' the filter. Write errors are shown in a message box instead of propagating.
                fGrid.SaveExcel(FolderDlg.SelectedPath & "\" & FileName.Trim(), C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.VisibleOnly)
                MessageBox.Show(FileName & " 파일 저장성공..." & vbNewLine & vbNewLine & FolderDlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch excpt As Exception
                MessageBox.Show("파일저장실패 : " & excpt.Message)
            Finally
                FolderDlg = Nothing
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Disposing the form closes it.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the report SQL in three nested levels. The innermost level lists each sale line for
    ''' the selected year with its month, item attributes, quantity and amount. The middle level
    ''' groups those lines by the chosen key and spreads them into twelve month columns. The outer
    ''' level adds the yearly totals and the ordering.
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim SQL As String = ""
        SQL &= "SELECT                                     " & vbNewLine
        Select Case cboResultType.SelectedItem
            Case "품목별"
                SQL &= "    품목코드                               " & vbNewLine
                SQL &= "   ,품명                                   " & vbNewLine
                SQL &= "   ,아이템                                 " & vbNewLine
                SQL &= "   ,계정                                   " & vbNewLine
                SQL &= "   ,그룹                                   " & vbNewLine
            Case "아이템별"
                SQL &= "    아이템                                 " & vbNewLine
            Case "계정별"
                SQL &= "    계정                                   " & vbNewLine
            Case "그룹별"
                SQL &= "    그룹                                   " & vbNewLine
        End Select
        SQL &= "  , [1월:수량],[1월:판매액]                " & vbNewLine
        SQL &= "  , [2월:수량],[2월:판매액]                " & vbNewLine
        SQL &= "  , [3월:수량],[3월:판매액]                " & vbNewLine
        SQL &= "  , [4월:수량],[4월:판매액]                " & vbNewLine
        SQL &= "  , [5월:수량],[5월:판매액]                " & vbNewLine
        SQL &= "  , [6월:수량],[6월:판매액]                " & vbNewLine
        SQL &= "  , [7월:수량],[7월:판매액]                " & vbNewLine
        SQL &= "  , [8월:수량],[8월:판매액]                " & vbNewLine
        SQL &= "  , [9월:수량],[9월:판매액]                " & vbNewLine
        SQL &= "  , [10월:수량],[10월:판매액]              " & vbNewLine
        SQL &= "  , [11월:수량],[11월:판매액]              " & vbNewLine
        SQL &= "  , [12월:수량],[12월:판매액]              " & vbNewLine
        ' 판매액소계 contains "판매액", so it is formatted and totalled like the monthly amount columns.
        ' 수량소계 is not.
        SQL &= "  ,([1월:수량]  +[2월:수량]  +[3월:수량]  +[4월:수량]  +[5월:수량]  +[6월:수량]  +[7월:수량]  +[8월:수량]  +[9월:수량]  +[10월:수량]  +[11월:수량]  +[12월:수량]  ) AS 수량소계       " & vbNewLine
        SQL &= "  ,([1월:판매액]+[2월:판매액]+[3월:판매액]+[4월:판매액]+[5월:판매액]+[6월:판매액]+[7월:판매액]+[8월:판매액]+[9월:판매액]+[10월:판매액]+[11월:판매액]+[12월:판매액]) AS 판매액소계     " & vbNewLine
        SQL &= "FROM                                       " & vbNewLine
        SQL &= "(                                          " & vbNewLine
        SQL &= "    SELECT                                 " & vbNewLine
        SQL &= "                                           " & vbNewLine
        Select Case cboResultType.SelectedItem
            Case "품목별"
                SQL &= "        품목코드                                                " & vbNewLine
                SQL &= "       ,품명                                                    " & vbNewLine
                ' Missing item attributes are shown as '미지정(Null)'. Rows with no value for the
                ' grouping key still fall into a single group, because GROUP BY treats NULLs as
                ' equal.
                SQL &= "       ,ISNULL(년간월별판매현황.아이템 ,'미지정(Null)') AS 아이템     " & vbNewLine
                SQL &= "       ,ISNULL(년간월별판매현황.계정 ,'미지정(Null)') AS 계정         " & vbNewLine
                SQL &= "       ,ISNULL(년간월별판매현황.그룹 ,'미지정(Null)') AS 그룹         " & vbNewLine
            Case "아이템별"
                SQL &= "        ISNULL(년간월별판매현황.아이템 ,'미지정(Null)') AS 아이템     " & vbNewLine
            Case "계정별"
                SQL &= "        ISNULL(년간월별판매현황.계정 ,'미지정(Null)') AS 계정         " & vbNewLine
            Case "그룹별"
                SQL &= "        ISNULL(년간월별판매현황.그룹 ,'미지정(Null)') AS 그룹         " & vbNewLine
        End Select
        SQL &= "                                                                                                                             " & vbNewLine
        ' Each month column sums only the lines whose 판매월 ends in that month's two digits and adds
        ' 0 for every other line. For example, a line dated in March has 판매월 'YYYY-03' and counts
        ' only toward [3월:수량] and [3월:판매액].
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '01' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [1월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '01' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [1월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '02' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [2월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '02' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [2월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '03' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [3월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '03' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [3월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '04' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [4월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '04' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [4월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '05' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [5월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '05' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [5월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '06' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [6월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '06' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [6월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '07' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [7월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '07' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [7월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '08' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [8월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '08' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [8월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '09' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [9월:수량]      " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '09' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [9월:판매액]    " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '10' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [10월:수량]     " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '10' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [10월:판매액]   " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '11' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [11월:수량]     " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '11' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [11월:판매액]   " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '12' THEN 년간월별판매현황.판매수량 ELSE 0 END) AS [12월:수량]     " & vbNewLine
        SQL &= "        ,SUM(CASE WHEN RIGHT(년간월별판매현황.판매월,2) = '12' THEN 년간월별판매현황.판매소계 ELSE 0 END) AS [12월:판매액]   " & vbNewLine
        SQL &= "                                                                               " & vbNewLine
        SQL &= "    FROM                                                                       " & vbNewLine
        SQL &= "    (                                                                          " & vbNewLine
        SQL &= "        SELECT                                                                 " & vbNewLine
        ' Style 120 formats the date as yyyy-mm-dd, and the NVARCHAR(7) length keeps just the year
        ' and month.
        SQL &= "             CONVERT(NVARCHAR(7),SH.일자,120) AS 판매월                        " & vbNewLine
        SQL &= "            ,SD.CODE                          AS 품목코드                      " & vbNewLine
        SQL &= "                                                                               " & vbNewLine
        SQL &= "            ,품목.품명                        AS 품명                          " & vbNewLine
        SQL &= "            ,품목.item                        AS 아이템                        " & vbNewLine
        SQL &= "            ,품목.계정                        AS 계정                          " & vbNewLine
        SQL &= "            ,품목.그룹                        AS 그룹                          " & vbNewLine
        SQL &= "                                                                               " & vbNewLine
        SQL &= "            ,SD.수량                          AS 판매수량                      " & vbNewLine
        ' The line amount is quantity times unit price as a BIGINT. It becomes 0 when either
        ' factor is NULL.
        SQL &= "            ,CONVERT(BIGINT, ISNULL(SD.수량 * SD.단가,0))      AS 판매소계     " & vbNewLine
        SQL &= "        FROM                                                                   " & vbNewLine
        SQL &= "            [SALE-SUB]              AS SD                                      " & vbNewLine
        ' Although these are LEFT JOINs, the WHERE conditions on SH.일자 drop any detail line
        ' without a matching SALE header, because a NULL date fails both comparisons.
        SQL &= "            LEFT JOIN [SALE]        AS SH                                      " & vbNewLine
        SQL &= "            ON                                                                 " & vbNewLine
        SQL &= "            SD.[SALE NO] = SH.[SALE NO]                                        " & vbNewLine
        ' Lines whose code has no 품목코드 master row are kept, with NULL attributes.
        SQL &= "            LEFT JOIN 품목코드      AS 품목                                    " & vbNewLine
        SQL &= "            ON                                                                 " & vbNewLine
        SQL &= "            SD.code      = 품목.품목코드                                       " & vbNewLine
        SQL &= "        WHERE                                                                  " & vbNewLine
        ' The year value is placed into the SQL text as the literals 'Y-01-01' and 'Y-12-31'.
        SQL &= "            SH.일자 >= ( '" & udResultYear.Value & "-01-01' )                  " & vbNewLine
        SQL &= "            AND                                                                " & vbNewLine
        SQL &= "            SH.일자 <= ( '" & udResultYear.Value & "-12-31' )                  " & vbNewLine
        SQL &= "    ) AS 년간월별판매현황                                                      " & vbNewLine
        SQL &= "    GROUP BY                                                                   " & vbNewLine
        ' The grouping columns must match the key columns chosen in the middle SELECT. Any column
        ' in that SELECT that is not aggregated has to appear here, or SQL Server rejects the
        ' query.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                SQL &= "    년간월별판매현황.품목코드                               " & vbNewLine
                SQL &= "   ,년간월별판매현황.품명                                   " & vbNewLine
                SQL &= "   ,년간월별판매현황.아이템                                 " & vbNewLine
                SQL &= "   ,년간월별판매현황.계정                                   " & vbNewLine
                SQL &= "   ,년간월별판매현황.그룹                                   " & vbNewLine
            Case "아이템별"
                SQL &= "    년간월별판매현황.아이템                                 " & vbNewLine
            Case "계정별"
                SQL &= "    년간월별판매현황.계정                                   " & vbNewLine
            Case "그룹별"
                SQL &= "    년간월별판매현황.그룹                                   " & vbNewLine
        End Select
        SQL &= ") AS 결과집합                                                                  " & vbNewLine
        SQL &= "ORDER BY                                                                       " & vbNewLine
        ' 품목별 rows are ordered by 아이템 first and then by code and name, so items of the same 아이템
        ' appear together.
        Select Case cboResultType.SelectedItem
            Case "품목별"
                SQL &= "    결과집합.아이템                                 " & vbNewLine
                SQL &= "   ,결과집합.품목코드                               " & vbNewLine
                SQL &= "   ,결과집합.품명                                   " & vbNewLine
            Case "아이템별"
                SQL &= "    결과집합.아이템                                 " & vbNewLine
            Case "계정별"
                SQL &= "    결과집합.계정                                   " & vbNewLine
            Case "그룹별"
                SQL &= "    결과집합.그룹                                   " & vbNewLine
        End Select

        ' Debug.Print is compiled only into builds that define DEBUG, so the SQL text appears in
        ' the debug output window only there.
        Debug.Print("------  연간월별 매출 집계표---------------------------------------")
        Debug.Print(SQL)
        Debug.Print("------  연간월별 매출 집계표---------------------------------------")
        Return SQL
    End Function
    ''' <summary>
    ''' Checks P_REPORTPRINT and tells the user to contact an administrator when printing is not
    ''' allowed.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
End Class
