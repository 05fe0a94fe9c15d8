' Shows the remaining-quantity list held in LightERPDataSet.생산의뢰잔량리스트 in the FlexGrid fGrid,
' letting the user search, highlight, export and open a single slip. On Load and on each search,
' the table adapter refills that table using the trimmed text of txtFindKey, and the grid is then
' resized, frozen and numbered. Pressing Enter in txtFindKey runs the same search as btnResult and
' restores the controls if it throws. fGrid is shared by every handler, so its font, columns and
' row count at any moment reflect the most recent fill or font change.
Imports C1.Win.C1FlexGrid

Public Class fmGdsProductionRequestRemainder

    Dim bindingSource1 As New BindingSource
    Dim nextPos As Long = 1
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim conn As New SqlClient.SqlConnection(SqlConnectString.ConnectionString)
        Dim command As New SqlClient.SqlCommand(sqlCommand, conn)
        Dim adapter As New SqlClient.SqlDataAdapter()
        adapter.SelectCommand = command

        Dim table As New DataTable()
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table)
        Return table
    End Function

    ''' <summary>
    ''' Runs on this form's Load through the Handles clause, whatever the method is named. The
    ''' connection string is assigned before the first Fill, so the adapter reads through
    ''' SqlConnectString rather than any connection it was created with. ClearBeforeFill is set to
    ''' True, so each later Fill replaces the table's rows instead of appending to them, and
    ''' btnResult_Click relies on this. The grid font name and size are read through Reg_Get_Value
    ''' under the REPORT_GRID_FONTNAME and REPORT_GRID_FONTSIZE keys, with 굴림 and 9 passed as the
    ''' final arguments.
    ''' </summary>
    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        생산의뢰잔량리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        생산의뢰잔량리스트TableAdapter.ClearBeforeFill = True
        생산의뢰잔량리스트TableAdapter.Fill(LightERPDataSet.생산의뢰잔량리스트, txtFindKey.Text.Trim)

        GridStyleEnable(fGrid)
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

    End Sub

    ''' <summary>
    ''' Refills the table from the current search text, then lays out the grid. GroupBox1 and the
    ''' export button stay disabled while the fill runs, so no second search or export can start
    ''' partway through. If Fill throws, the lines that restore the cursor and re-enable the
    ''' controls are skipped. Because of that, a caller has to restore them itself, as
    ''' txtFindKey_KeyDown does.
    ''' </summary>
    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        Cursor = Cursors.WaitCursor

        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False


        생산의뢰잔량리스트TableAdapter.Fill(LightERPDataSet.생산의뢰잔량리스트, txtFindKey.Text.Trim)

        ' The autosize steps run after the fill, so the column widths match the newly loaded
        ' values rather than the previous result.
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        CheckVisible()

        ' Three columns stay frozen, so the leftmost three remain in view when the user scrolls
        ' horizontally through the wider quantity columns.
        fGrid.Cols.Frozen = 3
        ' Numbering is applied after the refill, because ClearBeforeFill replaces every row and so
        ' changes the row set.
        GridNumbering(fGrid)

        Cursor = Cursors.Default

        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True

        ' Focus returns to the search box, so the next key can be typed at once and Enter runs the
        ' search again.
        txtFindKey.Focus()
    End Sub
    Private Sub SetDecFormat()
        Dim iCol As Column
        For Each iCol In fGrid.Cols
            iCol.TextAlignFixed = TextAlignEnum.CenterCenter
            Try
                If iCol.Index > fGrid.Cols("품명").Index Then
                    iCol.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub
    Private Sub SubTotalCalc()


    End Sub
    Private Sub CheckVisible()


    End Sub

    Private Sub fGrid_AfterSort(ByVal sender As Object, _
                 ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) _
                 Handles fGrid.AfterSort


        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try

            SubTotalCalc()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The export permission is checked before anything else, so a user without P_EXPORT never sees
    ''' the folder dialog. A row count of 1 or less is treated as an empty result. For example, a
    ''' grid with one fixed header row and no data rows has Count 1, so it is refused with a
    ''' message.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim dlg As New FolderBrowserDialog
        dlg.ShowNewFolderButton = True
        Dim iResult As DialogResult = dlg.ShowDialog()
        ' The file name is fixed. Every export therefore goes to the same name inside whichever
        ' folder the user picks.
        Dim FileName As String = "생산의뢰잔량리스트.XLSX"

        If iResult = Windows.Forms.DialogResult.OK Then
            Try
                ' The folder and file name are joined with a backslash. VisibleOnly leaves out
                ' hidden rows and columns, such as rows removed by a grid filter.
                ' IncludeFixedCells writes the header row as well, so the sheet matches what is on
                ' screen. Any exception from the save is shown to the user with its message and
                ' not rethrown.
                fGrid.SaveExcel(dlg.SelectedPath + "\" + FileName.Trim, _
                      FileFlags.VisibleOnly Or FileFlags.IncludeFixedCells)
                MessageBox.Show(FileName & " 파일 저장성공..." + vbNewLine + vbNewLine + dlg.SelectedPath + "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlg = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls, which ends the screen.
        Me.Dispose()
    End Sub

    Private Function MakeQryStr() As String
        Dim mySTR As String = ""
        mySTR &= "-- 최종본 구매잔량 리스트                                                    " & vbNewLine
        mySTR &= "SELECT                                                                       " & vbNewLine
        mySTR &= "    발주리스트.작성자                             AS 작성자    ,             " & vbNewLine
        mySTR &= "    발주리스트.주문번호                           AS 주문번호  ,             " & vbNewLine
        mySTR &= "    발주리스트.주문일자                           AS 주문일자  ,             " & vbNewLine
        mySTR &= "    발주리스트.업체명                             AS 업체명    ,             " & vbNewLine
        mySTR &= "    발주리스트.납기                               AS 납기      ,             " & vbNewLine
        mySTR &= "    발주리스트.품목코드                           AS 품목코드  ,             " & vbNewLine
        mySTR &= "    발주리스트.품명                               AS 품명      ,             " & vbNewLine
        mySTR &= "	   ISNULL(발주리스트.현장명,'')                  AS 현장명    ,             " & vbNewLine
        mySTR &= "	   ISNULL(발주리스트.배송지,'')                  AS 배송지    ,             " & vbNewLine
        mySTR &= "	   ISNULL(발주리스트.비고,'')                    AS 비고      ,             " & vbNewLine
        mySTR &= "	   ISNULL(발주리스트.발주량,0)                   AS 발주량    ,             " & vbNewLine
        mySTR &= "	   입고리스트.구매일의최대값                     AS 입고일    ,             " & vbNewLine
        mySTR &= "	   ISNULL(입고리스트.구입량의합계,0)             AS 입고량    ,             " & vbNewLine
        mySTR &= "	   ISNULL(발주리스트.발주량,0) - ISNULL( 입고리스트.구입량의합계 , 0 ) AS 주문잔량  " & vbNewLine
        mySTR &= "FROM                                                                         " & vbNewLine
        mySTR &= "    (                                                                        " & vbNewLine
        mySTR &= "        SELECT                                                               " & vbNewLine
        mySTR &= "            ISNULL(발주.주문번호 ,'전표메인누락')  AS 주문번호  ,            " & vbNewLine
        mySTR &= "            발주.주문일자                          AS 주문일자  ,            " & vbNewLine
        mySTR &= "            발주.업체코드                          AS 업체코드  ,            " & vbNewLine
        mySTR &= "            매입처.업체명                          AS 업체명    ,            " & vbNewLine
        mySTR &= "            발주.현장명                            AS 현장명    ,            " & vbNewLine
        mySTR &= "		       발주.배송지                            AS 배송지    ,            " & vbNewLine
        mySTR &= "            발주.납기                              AS 납기      ,            " & vbNewLine
        mySTR &= "            발주.작성자                            AS 작성자    ,            " & vbNewLine
        mySTR &= "            발주서브.CODE                          AS 품목코드  ,            " & vbNewLine
        mySTR &= "            품목.품명                              AS 품명      ,            " & vbNewLine
        mySTR &= "            ISNULL(발주서브.수량 ,0)               AS 발주량    ,            " & vbNewLine
        mySTR &= "            발주서브.비고                                                    " & vbNewLine
        mySTR &= "        FROM                                                                 " & vbNewLine
        mySTR &= "            [구매발주-SUB]                         AS  발주서브              " & vbNewLine
        mySTR &= "            LEFT JOIN 구매발주                     AS  발주                  " & vbNewLine
        mySTR &= "            ON 발주.주문번호 = 발주서브.주문번호                             " & vbNewLine
        mySTR &= "            LEFT JOIN 품목코드                     AS  품목                  " & vbNewLine
        mySTR &= "            ON 발주서브.CODE = 품목.품목코드                                 " & vbNewLine
        mySTR &= "            LEFT JOIN                                                        " & vbNewLine
        mySTR &= "            업체코드                               AS  매입처                " & vbNewLine
        mySTR &= "            ON 매입처.업체코드 = 발주.업체코드                               " & vbNewLine
        mySTR &= "    )                                              AS 발주리스트    --<<<----" & vbNewLine
        mySTR &= "    LEFT JOIN                                                                " & vbNewLine
        mySTR &= "    (                                                                        " & vbNewLine
        mySTR &= "        SELECT                                                               " & vbNewLine
        mySTR &= "            매입.주문번호                          AS 주문번호        ,      " & vbNewLine
        mySTR &= "            매입서브.품목코드                      AS 품목코드        ,      " & vbNewLine
        mySTR &= "            품목.품명                              AS 품명            ,      " & vbNewLine
        mySTR &= "            MAX(매입.구매일)                       AS 구매일의최대값  ,      " & vbNewLine
        mySTR &= "            SUM(ISNULL( 매입서브.구입량 ,0))       AS 구입량의합계           " & vbNewLine
        mySTR &= "        FROM                                                                 " & vbNewLine
        mySTR &= "            [BUY-SUB]                              AS  매입서브              " & vbNewLine
        mySTR &= "            LEFT JOIN  BUY                         AS  매입                  " & vbNewLine
        mySTR &= "            ON 매입.[SERIAL NO]  = 매입서브.[SERIAL NO]                      " & vbNewLine
        mySTR &= "            LEFT JOIN 품목코드                     AS  품목                  " & vbNewLine
        mySTR &= "            ON 매입서브.품목코드 = 품목.품목코드                             " & vbNewLine
        mySTR &= "        WHERE                                                                " & vbNewLine
        mySTR &= "            매입.주문번호 IS NOT NULL                                        " & vbNewLine
        mySTR &= "        GROUP BY                                                             " & vbNewLine
        mySTR &= "            매입.주문번호, 매입서브.품목코드, 품목.품명                      " & vbNewLine
        mySTR &= "    )                                              AS 입고리스트    --<<<----" & vbNewLine
        mySTR &= "    ON                                                                       " & vbNewLine
        mySTR &= "        발주리스트.주문번호 = 입고리스트.주문번호                            " & vbNewLine
        mySTR &= "        AND                                                                  " & vbNewLine
        mySTR &= "        발주리스트.품목코드 = 입고리스트.품목코드                            " & vbNewLine
        mySTR &= "WHERE                                                                        " & vbNewLine
        mySTR &= "    발주리스트.주문일자 <= GETDATE()                                         " & vbNewLine
        mySTR &= "    AND                                                                      " & vbNewLine
        mySTR &= "    발주리스트.발주량   <> 0                                                 " & vbNewLine
        mySTR &= "    AND                                                                      " & vbNewLine
        mySTR &= "    ( 발주리스트.발주량   - ISNULL( 입고리스트.[구입량의합계] , 0 ) ) <> 0   " & vbNewLine
        mySTR &= "    --AND                                                                    " & vbNewLine
        mySTR &= "    --발주리스트.품목코드 LIKE 'ZZZZZ0021'                                   " & vbNewLine
        mySTR &= "ORDER BY                                                                     " & vbNewLine
        mySTR &= "    발주리스트.주문번호 DESC , 발주리스트.품명                               " & vbNewLine

        Debug.Print(mySTR)
        Return mySTR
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


    ''' <summary>
    ''' Applies the highlight style to cells of the column named 잔량 while they are drawn. Fixed rows
    ''' and columns are left alone first. After that, the first row is skipped when subtotals sit
    ''' above the data, and otherwise the last row is skipped. This keeps a total row out of the
    ''' highlight.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Exit Sub   ' Fixed 영역은 Skip

        Try
            If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
                If e.Row < 1 Then Exit Sub
            Else
                If e.Row = (fGrid.Rows.Count - 1) Then Exit Sub
            End If

            If fGrid.Cols(e.Col).Name = "잔량" Then
                If chkHighLightMinus잔량.Checked = True Then
                    ' The test is value > 0, so positive remainders get the 부정_전경강조 style. Any
                    ' failure, such as a cell that cannot be compared with a number, is caught by
                    ' the empty Catch, and that cell is drawn with its normal style.
                    If fGrid(e.Row, "잔량") > 0 Then e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_전경강조))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHighLightMinus잔량_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus잔량.CheckedChanged
        ' The checkbox state is read only inside OwnerDrawCell, so Refresh is needed to redraw
        ' every cell with or without the highlight.
        fGrid.Refresh()
    End Sub

    ''' <summary>
    ''' The size comes from the up-down control, while the font name is read again from the same
    ''' registry value that Load uses. Columns are autosized after the font change, so their widths
    ''' fit text at the new size.
    ''' </summary>
    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Convert.ToSingle(udFontSize.Value))
        fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub

    Private Sub fGrid_DoubleClick(sender As System.Object, e As System.EventArgs) Handles fGrid.DoubleClick
        ' The slip number and date are taken from the current row and stored in formSendSlipNo and
        ' formSendSlipDate before fmMain's production-request handler is called. That order means
        ' the values are already in place when the handler runs. The named columns 생산의뢰전표번호 and
        ' 작성일 must exist in the grid for these lookups.
        formSendSlipNo = fGrid(fGrid.Row, "생산의뢰전표번호").ToString
        formSendSlipDate = fGrid(fGrid.Row, "작성일").ToString
        fmMain.mnuSlipJob_ProductionRequest_Click(sender, e)
    End Sub

    Private Sub fGrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.Click
    End Sub


    Private Sub cbResultMonth_SelectionChangeCommitted(sender As Object, e As EventArgs)

    End Sub

    Private Sub udResultYear_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtFindKey_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtFindKey.GotFocus
        ' Selecting all the text on focus lets typing replace the previous key, both after a
        ' search and after F7.
        txtFindKey.SelectAll()
    End Sub

    Private Sub txtFindKey_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFindKey.KeyDown
        Dim oCtl As TextBox = CType(sender, TextBox)
        Select Case e.KeyCode
            Case Keys.Enter
                oCtl.SelectAll()
                ' The text is trimmed before the search runs. If the search throws, the controls and
                ' cursor are restored and the error message is shown.
                oCtl.Text = oCtl.Text.Trim
                Try
                    ' The KeyEventArgs is passed through as the EventArgs. btnResult_Click does
                    ' not read either of its arguments.
                    btnResult_Click(sender, e)
                Catch ex As Exception
                    ' These lines repeat what btnResult_Click would have restored had it finished,
                    ' so a failed fill does not leave the form disabled with a wait cursor.
                    Cursor = Cursors.Default
                    GroupBox1.Enabled = True
                    btnSaveXls.Enabled = True
                    MessageBox.Show("조회 실패 : " & ex.Message)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' F7 moves focus to the search box from anywhere on the form. A form's KeyDown fires while a
    ''' child control has focus only when KeyPreview is enabled on the form.
    ''' </summary>
    Private Sub fmGdsProductionRequestRemainder_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F7  ' 조회키
                txtFindKey.Focus()
        End Select
    End Sub


End Class
