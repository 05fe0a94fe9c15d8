' Shows a month-end stock ledger for each material and can save it to Excel or close the month.
' The search button takes the chosen year and month and builds a query in MakeQryStr. GetData runs
' it, and the result is bound to fGrid through bindingSource1. After binding, the grid is
' formatted in order: number formats, a grand total of the stock-value columns, then column
' visibility from the checkboxes, which reads that total row. Sorting, filtering and the
' checkboxes rerun parts of that chain. Changing the year or month empties the grid, so both
' export and closing need a fresh search first.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Public Class fmPartsStockMonthHistory
    ''' <summary>
    ''' Sits between the query result and fGrid. It is reset to Nothing before each new search so
    ''' the old table is released before the new one is bound.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()

    ''' <summary>
    ''' Runs the given SELECT text and returns its rows as a new DataTable. Fill opens and closes
    ''' the connection itself when it is passed closed.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim connection As New SqlConnection(SqlConnectString.ConnectionString)
        Dim command As SqlCommand = New SqlCommand(sqlCommand, connection)
        Dim adapter As SqlDataAdapter = New SqlDataAdapter()
        adapter.SelectCommand = command

        Dim table As DataTable = New DataTable()
        ' Uses the invariant culture so string and number handling in the table does not depend on
        ' the user's regional settings.
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table)

        Return table
    End Function

    ''' <summary>
    ''' Sets up admin-only controls, the grid font and the period pickers before the first search.
    ''' </summary>
    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only admins see the closing button and its labels; for other users they keep whatever
        ' visibility the designer gave them.
        If UserPermission.P_ADMIN = True Then
            ' 마감작업은 관리자만 태어야 한다.
            btn마감.Visible = True
            lbl마감정보1.Visible = True
            lbl마감정보2.Visible = True
            lbl마감정보3.Visible = True
        End If

        Call GridStyleEnable(fGrid)
        ' Font name and size come from the registry, falling back to the defaults shown when the
        ' keys are missing.
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
        udResultYear.Value = Now.Year
        For i As Integer = 1 To 12
            cbResultMonth.Items.Add(CStr(i) & "월")
        Next
        ' SelectedIndex is zero-based and Now.Month is 1 to 12, so month 3 selects index 2, the
        ' item "3월".
        cbResultMonth.SelectedIndex = Now.Month - 1
        For i As Integer = 0 To ReportResultBaseKeyArray.Count - 1

            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next
        ' Selects the first key from ReportResultBaseKeyArray; this combo is not read anywhere
        ' else in this form.
        cboResultType.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Runs the search and then applies formatting, totals and visibility in a fixed order.
    ''' </summary>
    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click

        bindingSource1.DataSource = Nothing
        fGrid.DataSource = Nothing

        ' Cutting the grid back to its header row drops earlier data and subtotal rows before the
        ' new table is bound.
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        ' The query runs here, before the wait cursor is shown and the controls are locked.
        bindingSource1.DataSource = GetData(MakeQryStr())

        ' Locks the search group and the export button while the grid is rebuilt; both are
        ' re-enabled at the end.
        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False
        fGrid.DataSource = bindingSource1

        ' Formats must be set before totalling so the subtotal row shows its sums as N0.
        Call SetDecFormat()
        ' Totals must exist before CheckVisible, because the zero-sum checks read the total row.
        Call SubTotalCalc()
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        Call CheckVisible()
        ' Keeps the first three columns in view during horizontal scrolling.
        fGrid.Cols.Frozen = 3
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True

    End Sub

    ''' <summary>
    ''' Centres every header and gives N0 format (thousands separators, no decimals) to each column
    ''' to the right of 자재명.
    ''' </summary>
    Private Sub SetDecFormat()
        ' 숫자 항목으로 설정
        For Each col As Column In fGrid.Cols
            col.TextAlignFixed = TextAlignEnum.CenterCenter
            Try
                ' The test runs per column inside a Try. If 자재명 cannot be found, the error is only
                ' printed and that column keeps its format.
                If col.Index > fGrid.Cols("자재명").Index Then

                    col.Format = "N0"

                End If
            Catch ex As Exception
                Debug.Print("집계 오류")

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the single grand-total row and numbers the rows. It is rerun after every sort,
    ''' filter or change of total position, because those invalidate the existing subtotal rows.
    ''' </summary>
    Private Sub SubTotalCalc()

        fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData

        ' default = 하단 
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Removes existing subtotal rows first; without this, each rerun would add another total
        ' row.
        fGrid.Subtotal(AggregateEnum.Clear)

        For Each col As Column In fGrid.Cols
            Try
                If InStr(col.Name, "재고금액", CompareMethod.Text) <> 0 Then
                    ' A group column of -1 yields one grand-total row over all data. Each column
                    ' whose name contains 재고금액 (case-insensitive substring) gets its sum captioned
                    ' 합계.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try

        Next

        If chkSumPosTop.Checked = True Then
            ' With the total row on top, freezing one row keeps it visible while the data scrolls.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If

        If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
            ' Passes 2 rather than 1 when the total row takes row 1, so numbering does not count
            ' it.
            GridNumbering2(fGrid, 2)
        Else
            GridNumbering2(fGrid, 1)
        End If

    End Sub

    ''' <summary>
    ''' Sets column visibility from four checkboxes by matching text inside column names. Each
    ''' section both hides and re-shows its columns, so unchecking a box restores them. It runs
    ''' after SubTotalCalc because two sections read the total row.
    ''' </summary>
    Private Sub CheckVisible()
        '=============================================================
        ' 아이템, 계정, 그룹 열 숨기기
        '=============================================================
        If chkInVisibleType.Checked = True Then

            For Each col As Column In fGrid.Cols
                Try
                    ' InStr returns the 1-based position or 0, so any column whose name contains
                    ' one of the three words anywhere is affected.
                    If InStr(col.Name, "아이템", CompareMethod.Text) <> 0 Or InStr(col.Name, "계정", CompareMethod.Text) <> 0 Or InStr(col.Name, "그룹", CompareMethod.Text) <> 0 Then
                        col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("체크 오류")
                End Try

            Next

        Else

            For Each col As Column In fGrid.Cols
                Try
                    If InStr(col.Name, "아이템", CompareMethod.Text) <> 0 Or InStr(col.Name, "계정", CompareMethod.Text) <> 0 Or InStr(col.Name, "그룹", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("체크 오류")
                End Try

            Next

        End If

        '=============================================================
        ' 금액만 보기 체크
        '=============================================================
        If chkViewMoneyOnly.Checked = True Then

            For Each col As Column In fGrid.Cols
                Try
                    ' InStr's position is converted to Boolean, so any non-zero position (a match)
                    ' counts as True.
                    If InStr(col.Name, "수량", CompareMethod.Text) Then
                        col.Visible = False
                    End If

                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next

        Else

            For Each col As Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) Then
                        col.Visible = True
                    End If

                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try

            Next

        End If

        '=============================================================
        ' 소계가 0인 날짜의 매출액 소계 열 제외
        '=============================================================
        If chkZeroSumDayExcept.Checked = True Then

            For Each col As Column In fGrid.Cols
                Try
                    ' A sales column is hidden when its value in the total row is 0. Only 재고금액
                    ' columns are summed there, so for other columns this is whatever that row
                    ' holds.
                    If InStr(col.Name, "매출액", CompareMethod.Text) Then
                        ' 하단에 소계위치일 경우, 전체 소계 행 표시 여부에 따라 마지막 행 또는 첫번째 행을 기준으로 판단
                        If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                            ' With totals below the data, the total row is the last row.
                            If col.Item(fGrid.Rows.Count - 1) = 0 Then
                                col.Visible = False
                            End If
                        Else
                            ' With totals above, the total row is row 1, right under the header.
                            If col.Item(1) = 0 Then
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
                    If InStr(col.Name, "매출액", CompareMethod.Text) Then
                        col.Visible = True
                    End If

                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next

        End If

        '=============================================================
        ' 소계가 0인 날짜의 수량 소계 열 제외
        '=============================================================
        If chkViewMoneyOnly.Checked = False Then

            ' This section runs only while money-only is off; otherwise it would re-show the
            ' quantity columns that the money-only section just hid.
            If chkZeroSumCountExcept.Checked = True Then

                For Each col As Column In fGrid.Cols
                    Try
                        If InStr(col.Name, "수량", CompareMethod.Text) Then
                            ' 하단에 소계위치일 경우, 전체 소계 행 표시 여부에 따라 마지막 행 또는 첫번째 행을 기준으로 판단
                            If fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData Then
                                If col.Item(fGrid.Rows.Count - 1) = 0 Then
                                    col.Visible = False
                                End If
                            Else
                                If col.Item(1) = 0 Then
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
                        If InStr(col.Name, "수량", CompareMethod.Text) Then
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
    ''' Sorting moves rows, so the grand total is rebuilt to stay in place and correct.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        Call SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Filtering changes the visible rows, so the total is rebuilt. Any error is discarded so
    ''' filtering itself is not interrupted.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            Call SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid to an .XLSX file in a folder the user picks, after checking export permission
    ''' and that there is data.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click

        '=============================================================
        ' 권한 체크
        '=============================================================
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '=============================================================
        ' 그리드 내용 체크
        '=============================================================

        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        '=============================================================
        ' 파일저장 폴더 선택
        '=============================================================

        Dim fd As New System.Windows.Forms.FolderBrowserDialog
        fd.ShowNewFolderButton = True

        Dim dr As DialogResult = fd.ShowDialog()
        ' The name is built from the year and the month combo's text, such as "3월", so it follows
        ' the period selected now, which after a search is the period shown.
        Dim sFileName As String = "자재별_" + udResultYear.Value.ToString + "년" + cbResultMonth.SelectedItem.ToString + "_재고수불표" + ".XLSX"

        If dr = Windows.Forms.DialogResult.OK Then
            Try
                ' VisibleOnly leaves out columns hidden by CheckVisible, and IncludeFixedCells
                ' keeps the header row, so the file matches what is on screen.
                fGrid.SaveExcel(fd.SelectedPath & "\" & sFileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(sFileName & " 파일 저장성공..." & vbNewLine & vbNewLine & fd.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " + ex.Message)
            Finally
                fd = Nothing
            End Try
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls.
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the SELECT for the chosen month. It passes the month's first day to the table-valued
    ''' function 자재재고수불_월간전체 and sorts by ITEM and then 자재명.
    ''' </summary>
    Private Function MakeQryStr() As String

        Dim Result As String = ""
        Dim Month1stDate As String = "", Month2ndDate As String = ""
        Dim dayFr As Integer = 1
        Dim dayTo As Integer = 31

        ' Month index 2 gives Format(3, "0#") = "03", so the string passed is the year, "-03-01".
        Month1stDate = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        Month2ndDate = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        dayTo = Month2ndDate.Substring(8, 2)

        Result &= "SELECT                                                                           " & vbNewLine
        Result &= "    *                                                                            " & vbNewLine
        Result &= "FROM                                                                             " & vbNewLine
        ' The date is written into the SQL text as a quoted literal, not sent as a parameter.
        Result &= "    [LIGHTERP].[dbo].[자재재고수불_월간전체] ( '" & Month1stDate & "' ) AS 수불   " & vbNewLine
        Result &= "ORDER BY                                                                         " & vbNewLine
        Result &= "    수불.ITEM , 수불.자재명                                                        " & vbNewLine

        Debug.Print(Result)

        Return Result

    End Function

    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        ' 수량, 단가, 금액, 매출 체크시 금액만 보여주기
        Call CheckVisible()
    End Sub

    ''' <summary>
    ''' Changing the total's position needs a full rebuild, because the subtotal rows are recreated
    ''' at the new position.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        Call SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        Call CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        Call CheckVisible()
    End Sub

    ''' <summary>
    ''' Shares focus colouring between the year control and the client box. Any error from the
    ''' helper is discarded.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udResultYear.GotFocus, txtClientName.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udResultYear.LostFocus, txtClientName.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter moves to the next control; in the client box it first opens a client lookup.
    ''' </summary>
    Private Sub txtClientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udResultYear.KeyDown, txtClientName.KeyDown, cbResultMonth.KeyDown, chkViewMoneyOnly.KeyDown, chkSumPosTop.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter
                ' Stops the Enter keystroke from reaching the control, which avoids the beep and
                ' any default Enter action.
                e.SuppressKeyPress = True
                ' Enter 키를 눌렀을 때만 인식하는가??
                If TypeOf (sender) Is TextBox Then
                    Select Case CType(sender, TextBox).Name

                        ' A TextBox with any other name gets no action, not even a focus move.
                        Case "txtClientName"
                            lblClientCode.Text = ""
                            lblClientName.Text = ""

                            txtClientName.Text = txtClientName.Text.Trim

                            If txtClientName.Text.Trim = "" Then
                                MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                txtClientName.Focus()
                                Exit Sub
                            End If

                            ' 전체 값 초기화
                            InitReciveValue()
                            ' Clears the shared send and receive values so the popup starts clean
                            ' and an earlier pick is not read back by mistake.
                            InitSendValue()

                            ' 타 폼에 넘길 값 설정

                            SendValue1 = txtClientName.Text.Trim

                            ' 업체 검색을 위한 팝업 폼
                            fmSlipFindAllClientMech.ShowDialog()

                            ' The popup leaves ReciveValue1 empty when nothing was picked; the box
                            ' keeps focus and the labels stay blank.
                            If ReciveValue1 = "" Then
                                txtClientName.Focus()
                                Exit Sub
                            End If

                            lblClientCode.Text = ReciveValue1
                            lblClientName.Text = ReciveValue2
                            txtClientName.Text = ReciveValue2

                            ' txt , cbo 에서 엔터키 누르면 focus옮겨주기
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    End Select
                Else
                    ' Controls that are not TextBoxes only move focus, wrapping around and
                    ' entering nested containers.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    ' panel 이나 다른 group 에 있는 txt , cbo 에서 엔터키 누르면 focus옮겨주기
                End If
            Case Else

        End Select
    End Sub

    Private Sub chkInVisibleType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInVisibleType.CheckedChanged

        Call CheckVisible()

    End Sub

    ''' <summary>
    ''' Colours the stock and stock-value cells while they are drawn. It reads the highlight
    ''' checkboxes at paint time, which is why those boxes only need a Refresh.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell

        ' Header rows and fixed columns keep their normal drawing.
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Return

        Try
            ' The grand-total row is never highlighted: row 1 when totals are on top, otherwise
            ' the last row.
            If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
                If e.Row = 1 Then Return

            Else
                If e.Row = fGrid.Rows.Count - 1 Then Return

            End If

            ' ============================================================================
            ' 전재고 강조, 0 미만이면 배경 강조
            ' ============================================================================
            If fGrid.Cols(e.Col).Name = "전재고" Then

                ' 스타일색 변경
                If chkHighlight현재고.Checked = True Then
                    ' chkHighlight현재고 controls all three columns, not only 현재고.
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If

                If chkHighLightMinus현재고.Checked = True Then
                    If fGrid(e.Row, "전재고") < 0 Then
                        ' Set after the plain highlight, so a negative value shows the background
                        ' style even when both boxes are checked. Non-numeric cells throw, and the
                        ' outer Catch leaves them with the default style.
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If

            End If

            If fGrid.Cols(e.Col).Name = "현재고" Then

                ' 스타일색 변경
                If chkHighlight현재고.Checked = True Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If

                If chkHighLightMinus현재고.Checked = True Then
                    If fGrid(e.Row, "현재고") < 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If


                End If

            End If

            ' ============================================================================
            ' 재고금액 강조, 0 미만이면 배경 강조
            ' ============================================================================
            If fGrid.Cols(e.Col).Name = "재고금액" Then

                ' 스타일색 변경
                If chkHighlight현재고.Checked = True Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If

                If chkHighLightMinus현재고.Checked = True Then
                    If fGrid(e.Row, "재고금액") < 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' No data changes, so repainting is enough for OwnerDrawCell to apply the new setting.
    ''' </summary>
    Private Sub chkHighlight현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighlight현재고.CheckedChanged

        fGrid.Refresh()

    End Sub

    Private Sub chkHighLightMinus현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        ' The font name is fixed here rather than taken from the registry font used at load.
        ' Columns are resized afterwards to fit the new text size.
        fGrid.Font = New System.Drawing.Font("굴림체", Convert.ToSingle(udFontSize.Value))
        fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub

    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
        ' Only acts on rows with a material code, so the header and the total row are ignored.
        If fGrid.Rows.Count > 1 And Not IsNothing(fGrid.Item(fGrid.Row, "자재코드")) Then
            InitSendValue()
            SendValue1 = CStr(udResultYear.Value)
            ' Sends the zero-based month index, not the month number; for March this is "2".
            SendValue2 = CStr(cbResultMonth.SelectedIndex)
            SendValue3 = fGrid.Item(fGrid.Row, "자재코드")
            SendValue4 = fGrid.Item(fGrid.Row, "자재명")
            ' The year, month index, code and name are passed through the shared SendValue fields
            ' before the main form's menu handler runs.
            fmMain.mnu기간별자재재고수불_Click(sender, e)
        End If  '원하지 않는 Cell에서는 선택 불가
    End Sub

    Private Sub fGrid_Click(sender As Object, e As EventArgs) Handles fGrid.Click

    End Sub

    ''' <summary>
    ''' Empties the grid when the period changes. This stops old results from being shown, exported
    ''' or closed under the new month, because both actions refuse an empty grid.
    ''' </summary>
    Private Sub cbResultMonth_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbResultMonth.SelectionChangeCommitted
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub

    Private Sub udResultYear_ValueChanged(sender As Object, e As EventArgs) Handles udResultYear.ValueChanged
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub

    ''' <summary>
    ''' Runs month-end closing for the selected period, but only after a search has filled the grid
    ''' and the user confirms.
    ''' </summary>
    Private Sub btn마감_Click(sender As Object, e As EventArgs) Handles btn마감.Click
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If
        ' Button2 makes Cancel the default, so pressing Enter does not start the closing by
        ' accident.
        If MessageBox.Show(udResultYear.Value.ToString + "년 " & cbResultMonth.SelectedItem & "의 자재 재고 마감작업을 하시겠습니까?", "자재 재고 마감 작업 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If fire자재재고마감() = True Then
                MessageBox.Show("마감 작업 성공", "마감성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("마감 작업 실패" + vbNewLine + "관리자에게 문의하세요.", "마감실패", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps RunQryInsert's return code to success. Only 0 succeeds; -1 fails without a message
    ''' here, and any other code shows a general error.
    ''' </summary>
    Private Function fire자재재고마감() As Boolean
        Dim Result As Boolean = False
        Try
            Select Case RunQryInsert(MakeQryStr재고마감())
                Case 0
                    Result = True
                Case -1
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Builds one batch that replaces next month's opening stock rows with this month's closing
    ''' quantities for each item.
    ''' </summary>
    Private Function MakeQryStr재고마감() As String
        Dim Result As String = ""
        Dim Month1stDate As String = "", Month2ndDate As String = ""
        Dim dayFr As Integer = 1
        Dim dayTo As Integer = 31

        Month1stDate = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        Month2ndDate = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        dayTo = Month2ndDate.Substring(8, 2)

        Result &= "    DECLARE @작업년월 NVARCHAR(7);                                                                            " & vbNewLine
        Result &= "    DECLARE @익월년월 NVARCHAR(7);                                                                            " & vbNewLine
        Result &= "    DECLARE @작업년월일 NVARCHAR(10);                                                                         " & vbNewLine
        Result &= "    SET @작업년월   = '" & udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "'    " & vbNewLine
        Result &= "    SET @작업년월일 = '" & Month1stDate & "'                                                               " & vbNewLine
        ' Takes the first 7 characters of the next month's start date from the database function,
        ' giving a "yyyy-MM" key.
        Result &= "    set @익월년월   = LEFT(DBO.익월시작일(@작업년월일),7)                                                     " & vbNewLine
        ' Deleting next month's rows first lets the closing be rerun without duplicate rows.
        Result &= "    DELETE FROM [LIGHTERP].[DBO].[TBL_GDS_마감재고_자재]                                                      " & vbNewLine
        Result &= "    WHERE 작업년월 = @익월년월                                                                                " & vbNewLine
        ' Only 작업년월, 품목코드 and 전월수량 are filled; any other columns take their defaults.
        Result &= "    INSERT INTO TBL_GDS_마감재고_자재 ( 작업년월, 품목코드 , 전월수량 )                                       " & vbNewLine
        Result &= "    (                                                                                                         " & vbNewLine
        Result &= "    	SELECT                                                                                                   " & vbNewLine
        Result &= "    		@익월년월             AS 작업년월 ,                                                                  " & vbNewLine
        Result &= "    		품목.품목코드         AS 품목코드 ,                                                                  " & vbNewLine
        ' Items missing from 자재재고마감_월간전체 still get a row, because of the LEFT JOIN, and ISNULL
        ' turns their quantity into 0.
        Result &= "    		ISNULL(전월.현재고,0) AS 전월수량                                                                    " & vbNewLine
        Result &= "    	FROM                                                                                                     " & vbNewLine
        Result &= "    		품목코드 AS 품목                                                                                     " & vbNewLine
        Result &= "    		LEFT JOIN                                                                                            " & vbNewLine
        Result &= "    		[LIGHTERP].[DBO].[자재재고마감_월간전체](@작업년월일) AS 전월                                        " & vbNewLine
        Result &= "    		ON 품목.품목코드  =  전월.품목코드                                                                   " & vbNewLine
        Result &= "     WHERE                                                                                                    " & vbNewLine
        ' Items whose 계정 is 제품 or 상품 are left out; every other row in 품목코드 gets a row for next
        ' month.
        Result &= "         품목.계정 <> '제품' AND 품목.계정 <> '상품'                                                          " & vbNewLine
        Result &= "    )                                                                                                         " & vbNewLine

        Debug.Print(Result)

        Return Result
    End Function

End Class
