''' <summary>
''' Shows purchase-order lines that still have an open quantity and lets the user search again,
''' export the grid to Excel and open an order from a row. The typed dataset table 구매발주잔량리스트 is
''' refilled through its TableAdapter with the trimmed text of txtFindKey, first on load and then on
''' each search. A search starts either from btnResult or from Enter in the search box, and each one
''' resizes, freezes and numbers the grid afterwards. The grid font comes from registry values on
''' load and from udFontSize later, and OwnerDrawCell reads chkHighLightMinus잔량 while painting to
''' highlight the 미입고잔량 column. Double-clicking a row puts its order date and number into
''' modGlobalVal globals and only then calls the main form's purchase-order menu handler.
''' </summary>
Public Class fmGdsNorraviaRemainder

    Private bindingSource1 As New BindingSource()

    ' Create the DataAdapter and DataTable.
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        ' Runs the given SELECT text on a new connection built from SqlConnectString and returns
        ' every row in a new DataTable; Fill opens a closed connection itself and closes it again
        ' afterwards, so no explicit Open is needed.
        Dim sqlConnection1 As New SqlClient.SqlConnection(SqlConnectString.ConnectionString)
        Dim command As New SqlClient.SqlCommand(sqlCommand, sqlConnection1)
        Dim adapter As New SqlClient.SqlDataAdapter()
        adapter.SelectCommand = command

        Dim items As New DataTable
        ' Invariant culture keeps the table's sorting and string comparison independent of the
        ' user's regional settings.
        items.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(items)

        Return items
    End Function

    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The adapter's design-time connection string is replaced with the shared one before the
        ' first Fill, so the form queries the configured database.
        Me.구매발주잔량리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ' With ClearBeforeFill the table is emptied before every Fill, so repeated searches
        ' replace rows instead of appending them.
        Me.구매발주잔량리스트TableAdapter.ClearBeforeFill = True

        ' The trimmed search text is the Fill parameter; on first load it is whatever the text box
        ' starts with.
        Me.구매발주잔량리스트TableAdapter.Fill(Me.LightERPDataSet.구매발주잔량리스트, txtFindKey.Text.Trim)

        '그리드 초기화
        GridStyleEnable(fGrid)

        '저장된 리포트용 폰트 및 폰트크기 적용
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' The wait cursor, the disabled GroupBox1 and the disabled export button are all restored
        ' in the Finally block, so a failed Fill still leaves the form usable while the exception
        ' itself propagates to the caller.
        Me.Cursor = Cursors.WaitCursor

        Me.GroupBox1.Enabled = False
        Me.btnSaveXls.Enabled = False

        Try
        ' Same query and parameter as on load, so a search is simply a reload with the current
        ' key.
        Me.구매발주잔량리스트TableAdapter.Fill(Me.LightERPDataSet.구매발주잔량리스트, txtFindKey.Text.Trim)
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        Call CheckVisible()

        ' The first three columns stay in place while the grid scrolls sideways.
        fGrid.Cols.Frozen = 3
        Call GridNumbering(fGrid)

        Finally
        Me.Cursor = Cursors.Default

        Me.GroupBox1.Enabled = True
        Me.btnSaveXls.Enabled = True
        End Try
        ' Focus returns to the search box after every search, so the next key can be typed at
        ' once.
        txtFindKey.Focus()
    End Sub

    Private Sub SetDecFormat()
        Dim xCol As C1.Win.C1FlexGrid.Column

        ' Every column gets centered header text, and each column placed to the right of 품명 gets
        ' the N0 format, e.g. 12345.6 shows as 12,346 where the culture groups digits with commas.
        For Each xCol In fGrid.Cols
            xCol.TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

            Try
                If xCol.Index > fGrid.Cols("품명").Index Then xCol.Format = "N0"
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    Private Sub SubTotalCalc()
    End Sub

    Private Sub CheckVisible()
    End Sub

    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        Call SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        ' Any error from recalculation after a filter is swallowed, so the filter itself still
        ' takes effect without a message.
        Try
            Call SubTotalCalc()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' Export is refused unless the current user's permission flag allows it.
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Rows.Count includes the fixed header row, so a count of one means nothing but the header
        ' is present.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim fbd As New FolderBrowserDialog
        fbd.ShowNewFolderButton = True

        ' Cancelling the folder dialog skips the save entirely, since the save only runs on OK.
        Dim dlret As DialogResult = fbd.ShowDialog()

        Dim xlsName As String = ""
        ' The file name is fixed, so every export to the same folder targets the same path.
        xlsName = "구매주문잔량리스트"
        xlsName = xlsName & ".XLSX"

        If dlret = Windows.Forms.DialogResult.OK Then
            Try
                ' IncludeFixedCells writes the header row too, and VisibleOnly leaves out hidden
                ' and filtered-out rows and columns, so the file matches what is on screen.
                fGrid.SaveExcel(fbd.SelectedPath & "\" & xlsName.Trim, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.VisibleOnly)
                MessageBox.Show(xlsName & " 파일 저장성공..." & vbCrLf & vbCrLf & fbd.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fbd = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the SQL for the remainder list: order lines (발주리스트) left-joined to per-order,
    ''' per-item receipt totals (입고리스트), with the remainder computed as ordered minus received.
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim strQry As String = ""

        strQry = strQry & "-- 최종본 구매잔량 리스트                                                    " & vbCrLf
        strQry = strQry & "SELECT                                                                       " & vbCrLf
        strQry = strQry & "    발주리스트.작성자                             AS 작성자    ,             " & vbCrLf
        strQry = strQry & "    발주리스트.주문번호                           AS 주문번호  ,             " & vbCrLf
        strQry = strQry & "    발주리스트.주문일자                           AS 주문일자  ,             " & vbCrLf
        strQry = strQry & "    발주리스트.업체명                             AS 업체명    ,             " & vbCrLf
        strQry = strQry & "    발주리스트.납기                               AS 납기      ,             " & vbCrLf
        strQry = strQry & "    발주리스트.품목코드                           AS 품목코드  ,             " & vbCrLf
        strQry = strQry & "    발주리스트.품명                               AS 품명      ,             " & vbCrLf
        strQry = strQry & vbTab & "   ISNULL(발주리스트.현장명,'')                  AS 현장명    ,             " & vbCrLf
        strQry = strQry & vbTab & "   ISNULL(발주리스트.배송지,'')                  AS 배송지    ,             " & vbCrLf
        strQry = strQry & vbTab & "   ISNULL(발주리스트.비고,'')                    AS 비고      ,             " & vbCrLf
        strQry = strQry & vbTab & "   ISNULL(발주리스트.발주량,0)                   AS 발주량    ,             " & vbCrLf
        strQry = strQry & vbTab & "   입고리스트.구매일의최대값                     AS 입고일    ,             " & vbCrLf
        strQry = strQry & vbTab & "   ISNULL(입고리스트.구입량의합계,0)             AS 입고량    ,             " & vbCrLf
        ' Example: ordered 10 with receipts of 4 and 3 gives 입고량 7 and 주문잔량 3; with no receipts
        ' the ISNULL makes 입고량 0 and 주문잔량 10.
        strQry = strQry & vbTab & "   ISNULL(발주리스트.발주량,0) - ISNULL( 입고리스트.구입량의합계 , 0 ) AS 주문잔량  " & vbCrLf
        strQry = strQry & "FROM                                                                         " & vbCrLf
        strQry = strQry & "    (                                                                        " & vbCrLf
        strQry = strQry & "        SELECT                                                               " & vbCrLf
        ' The query starts from the line table, so a line whose header is missing still yields a
        ' row, with the placeholder text as its order number.
        strQry = strQry & "            ISNULL(발주.주문번호 ,'전표메인누락')  AS 주문번호  ,            " & vbCrLf
        strQry = strQry & "            발주.주문일자                          AS 주문일자  ,            " & vbCrLf
        strQry = strQry & "            발주.업체코드                          AS 업체코드  ,            " & vbCrLf
        strQry = strQry & "            매입처.업체명                          AS 업체명    ,            " & vbCrLf
        strQry = strQry & "            발주.현장명                            AS 현장명    ,            " & vbCrLf
        strQry = strQry & vbTab & vbTab & "       발주.배송지                            AS 배송지    ,            " & vbCrLf
        strQry = strQry & "            발주.납기                              AS 납기      ,            " & vbCrLf
        strQry = strQry & "            발주.작성자                            AS 작성자    ,            " & vbCrLf
        strQry = strQry & "            발주서브.CODE                          AS 품목코드  ,            " & vbCrLf
        strQry = strQry & "            품목.품명                              AS 품명      ,            " & vbCrLf
        strQry = strQry & "            ISNULL(발주서브.수량 ,0)               AS 발주량    ,            " & vbCrLf
        strQry = strQry & "            발주서브.비고                                                    " & vbCrLf
        strQry = strQry & "        FROM                                                                 " & vbCrLf
        strQry = strQry & "            [구매발주-SUB]                         AS  발주서브              " & vbCrLf
        strQry = strQry & "            LEFT JOIN 구매발주                     AS  발주                  " & vbCrLf
        strQry = strQry & "            ON 발주.주문번호 = 발주서브.주문번호                             " & vbCrLf
        strQry = strQry & "            LEFT JOIN 품목코드                     AS  품목                  " & vbCrLf
        strQry = strQry & "            ON 발주서브.CODE = 품목.품목코드                                 " & vbCrLf
        strQry = strQry & "            LEFT JOIN                                                        " & vbCrLf
        strQry = strQry & "            업체코드                               AS  매입처                " & vbCrLf
        strQry = strQry & "            ON 매입처.업체코드 = 발주.업체코드                               " & vbCrLf
        strQry = strQry & "    )                                              AS 발주리스트    --<<<----" & vbCrLf
        strQry = strQry & "    LEFT JOIN                                                                " & vbCrLf
        strQry = strQry & "    (                                                                        " & vbCrLf
        strQry = strQry & "        SELECT                                                               " & vbCrLf
        strQry = strQry & "            매입.주문번호                          AS 주문번호        ,      " & vbCrLf
        strQry = strQry & "            매입서브.품목코드                      AS 품목코드        ,      " & vbCrLf
        strQry = strQry & "            품목.품명                              AS 품명            ,      " & vbCrLf
        ' An order item can be received in several deliveries, so the latest purchase date and the
        ' summed quantity stand for all of them.
        strQry = strQry & "            MAX(매입.구매일)                       AS 구매일의최대값  ,      " & vbCrLf
        strQry = strQry & "            SUM(ISNULL( 매입서브.구입량 ,0))       AS 구입량의합계           " & vbCrLf
        strQry = strQry & "        FROM                                                                 " & vbCrLf
        strQry = strQry & "            [BUY-SUB]                              AS  매입서브              " & vbCrLf
        strQry = strQry & "            LEFT JOIN  BUY                         AS  매입                  " & vbCrLf
        strQry = strQry & "            ON 매입.[SERIAL NO]  = 매입서브.[SERIAL NO]                      " & vbCrLf
        strQry = strQry & "            LEFT JOIN 품목코드                     AS  품목                  " & vbCrLf
        strQry = strQry & "            ON 매입서브.품목코드 = 품목.품목코드                             " & vbCrLf
        strQry = strQry & "        WHERE                                                                " & vbCrLf
        ' Receipts without an order number cannot be matched to an order line and are left out.
        strQry = strQry & "            매입.주문번호 IS NOT NULL                                        " & vbCrLf
        strQry = strQry & "        GROUP BY                                                             " & vbCrLf
        ' Grouping on order number and item code, plus the item name, collapses all receipts of
        ' the same item on the same order into one row.
        strQry = strQry & "            매입.주문번호, 매입서브.품목코드, 품목.품명                      " & vbCrLf
        strQry = strQry & "    )                                              AS 입고리스트    --<<<----" & vbCrLf
        strQry = strQry & "    ON                                                                       " & vbCrLf
        ' Lines are paired only with receipts of the same item on the same order; two lines of one
        ' order with the same item code would each be paired with that combined total.
        strQry = strQry & "        발주리스트.주문번호 = 입고리스트.주문번호                            " & vbCrLf
        strQry = strQry & "        AND                                                                  " & vbCrLf
        strQry = strQry & "        발주리스트.품목코드 = 입고리스트.품목코드                            " & vbCrLf
        strQry = strQry & "WHERE                                                                        " & vbCrLf
        ' Orders dated after now are excluded, and lines with a null order date, such as those
        ' without a header, fail this comparison and drop out too.
        strQry = strQry & "    발주리스트.주문일자 <= GETDATE()                                         " & vbCrLf
        strQry = strQry & "    AND                                                                      " & vbCrLf
        strQry = strQry & "    발주리스트.발주량   <> 0                                                 " & vbCrLf
        strQry = strQry & "    AND                                                                      " & vbCrLf
        ' Only lines with a nonzero remainder stay: 10 ordered and 10 received is dropped, while
        ' 10 ordered and 12 received (remainder -2) is kept.
        strQry = strQry & "    ( 발주리스트.발주량   - ISNULL( 입고리스트.[구입량의합계] , 0 ) ) <> 0   " & vbCrLf
        strQry = strQry & "    --AND                                                                    " & vbCrLf
        strQry = strQry & "    --발주리스트.품목코드 LIKE 'ZZZZZ0021'                                   " & vbCrLf
        ' Highest order number first, then item names in order within each order.
        strQry = strQry & "ORDER BY                                                                     " & vbCrLf
        strQry = strQry & "    발주리스트.주문번호 DESC , 발주리스트.품명                               " & vbCrLf

        ' The finished text is written to debug output before it is returned.
        Debug.Print(strQry)

        Return strQry
    End Function

    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub

    Private Sub chkInVisibleType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub

    Private Sub fGrid_OwnerDrawCell(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        ' Header rows and header columns keep their default drawing.
        If (e.Row < Me.fGrid.Rows.Fixed) OrElse (e.Col < Me.fGrid.Cols.Fixed) Then
            Return
        End If

        ' Any error while reading or comparing a cell value is swallowed, and the cell is then
        ' drawn with its normal style.
        Try
            If Me.fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                If (e.Row < 1) Then
                    Exit Sub
                End If
            Else
                ' With subtotals below the data, the last row is skipped when it is a subtotal
                ' row, so a last data row is still highlighted.
                If (e.Row = (Me.fGrid.Rows.Count - 1)) AndAlso Me.fGrid.Rows(e.Row).IsNode Then
                    Exit Sub
                End If
            End If

            ' Only the 미입고잔량 column is restyled, and only while the checkbox is ticked; a value
            ' above zero gets the 부정_전경강조 style, e.g. 5 is highlighted while 0 and -2 are not.
            If fGrid.Cols(e.Col).Name = "미입고잔량" Then

                If chkHighLightMinus잔량.Checked = True Then
                    If fGrid(e.Row, "미입고잔량") > 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_전경강조))
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHighLightMinus잔량_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus잔량.CheckedChanged
        ' Repainting reruns OwnerDrawCell for the visible cells, so the highlight appears or
        ' disappears at once.
        fGrid.Refresh()
    End Sub


    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        ' The font name still comes from the registry, with 굴림 as the default, but the size now
        ' comes from the spinner instead of the registry.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), udFontSize.Value)
        fGrid.Refresh()

        ' Columns are resized after the font change so their text fits the new size.
        fGrid.AutoSizeCols()
    End Sub

    Private Sub fGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick
        Dim strJuDate As String
        Dim strJuNumber As String

        ' Double-clicks on the header row are ignored.
        If fGrid.Row < fGrid.Rows.Fixed Then Exit Sub

        '선택된 행의 값을 끄집어낸다.
        strJuDate = fGrid(fGrid.Row, "주문일자").ToString
        strJuNumber = fGrid(fGrid.Row, "주문번호").ToString

        '선택된 값을 글로벌 변수에서 폼으로 전송한다.
        '주문폼에는 이미 수신될때 체크가 들어간다.
        modGlobalVal.formSendSlipDate = strJuDate
        modGlobalVal.formSendSlipNo = strJuNumber
        ' The main form's purchase-order menu handler is called directly, after both globals are
        ' set, so it sees this row's date and number.
        fmMain.mnuSlipJob_BuyOrder_Click(sender, e)
    End Sub

    Private Sub fGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Click


    End Sub

    Private Sub cbResultMonth_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub udResultYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtFindKey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFindKey.GotFocus
        ' Selecting all the text on focus lets the next typed key replace the previous search.
        txtFindKey.SelectAll()

    End Sub

    Private Sub txtFindKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFindKey.KeyDown
        Dim currentTextBox As TextBox = CType(sender, TextBox)
        Select Case e.KeyCode
            Case Keys.Enter
                currentTextBox.SelectAll()
                ' Trimming the box itself keeps the shown text equal to the key that Fill
                ' receives.
                currentTextBox.Text = currentTextBox.Text.Trim

                Try
                    ' Any exception from the search is shown to the user in a message box.
                    btnResult_Click(sender, e)

                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try

        End Select
    End Sub

    Dim nextPos As Long = 1L

    Private Sub fmGdsNorraviaRemainder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' F7 returns focus to the search box; a form-level KeyDown only sees keys pressed on
            ' child controls when the form's KeyPreview is on.
            Case Keys.F7
                txtFindKey.Focus()

        End Select
    End Sub
End Class
