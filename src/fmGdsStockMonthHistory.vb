' Shows a month's stock ledger in a C1FlexGrid and lets the user export it or run a month-end
' close. The year and month controls give a first-of-month date string that MakeQryStr passes to a
' table-valued function; GetData fills a DataTable that reaches the grid through bindingSource1.
' After binding, SetDecFormat, SubTotalCalc and CheckVisible run in that order, because
' CheckVisible reads the grand-total row that SubTotalCalc creates. Sorting, filtering and the
' checkboxes re-run the subtotal or visibility pass on the loaded rows without querying again. The
' close button builds a separate SQL batch from the same year and month controls and sends it
' through RunQryInsert.
Imports System.Data.SqlClient
Imports System.Globalization
Imports C1.Win.C1FlexGrid

Public Class fmGdsStockMonthHistory
    ''' <summary>
    ''' Runs one SELECT string and returns every row in a new DataTable. SqlDataAdapter.Fill opens
    ''' the closed connection and closes it again when done, so no explicit Open is needed here. The
    ''' invariant locale keeps the table's string comparisons and sorting independent of the user's
    ''' regional settings.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As System.Data.DataTable
        Dim connection = New SqlConnection(SqlConnectString.ConnectionString)
        Dim command = New SqlCommand(sqlCommand, connection)
        Dim adapter As New SqlDataAdapter
        adapter.SelectCommand = command
        Dim table = New DataTable()
        table.Locale = CultureInfo.InvariantCulture
        adapter.Fill(table)
        Return table
    End Function
    ''' <summary>
    ''' Holds the most recent query result between the DataTable and the grid; btnResult_Click
    ''' clears it before it is filled again.
    ''' </summary>
    Dim bindingSource1 As New BindingSource
    ''' <summary>
    ''' Only admins see the close button and its labels, so btn마감_Click can only be reached by them.
    ''' Grid font name and size come from the registry, with fallbacks when the keys are missing.
    ''' </summary>
    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UserPermission.P_ADMIN Then
            btn마감.Visible = True
            lbl마감정보1.Visible = True
            lbl마감정보2.Visible = True
            lbl마감정보3.Visible = True
        End If
        GridStyleEnable(fGrid)
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9))))
        udResultYear.Value = Now.Year
        Dim mCnt = 1
        ' Fills items "1월" to "12월" in order, so SelectedIndex + 1 is the month number that
        ' MakeQryStr, the close batch and the double-click hand-off rely on. For example, opening
        ' in March selects index 2.
        Do
            cbResultMonth.Items.Add(CStr(mCnt) & "월")
            mCnt = mCnt + 1
        Loop While mCnt <= 12
        cbResultMonth.SelectedIndex = Now.Month - 1
        '결과 타입 설정--------------------------------------------------------------
        Dim recordCount As Integer = ReportResultBaseKeyArray.Count() - 1
        For cCnt As Integer = 0 To recordCount
            cboResultType.Items.Add(ReportResultBaseKeyArray(cCnt))
        Next
        ' Setting index 0 requires ReportResultBaseKeyArray to have at least one entry, or the
        ' combo throws.
        cboResultType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clears the previous binding and rows before rebinding, so columns are regenerated from the
    ''' new result instead of being mixed with the old ones.
    ''' </summary>
    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        bindingSource1.DataSource = Nothing
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        bindingSource1.DataSource = GetData(MakeQryStr())

        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False
        ' The group box and export button stay disabled from here until the grid has been
        ' formatted, totalled and filtered.
        fGrid.DataSource = bindingSource1
        SetDecFormat()
        ' SubTotalCalc must come before CheckVisible, because the zero-total checks read the
        ' grand-total row it adds.
        SubTotalCalc()
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        CheckVisible()
        ' Pins the first three columns while scrolling right through the many numeric columns.
        fGrid.Cols.Frozen = 3
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub

    ''' <summary>
    ''' Centers every header, and gives every column to the right of 상품명 the "N0" thousands format
    ''' with no decimals. The columns up to and including 상품명 are left as text.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each col As Column In fGrid.Cols
            col.TextAlignFixed = TextAlignEnum.CenterCenter
            Try
                ' Any exception from the column lookup is caught for that column only, so that
                ' column keeps its default format.
                If col.Index > fGrid.Cols("상품명").Index Then
                    col.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grand total from scratch. This runs after every load, sort, filter and position
    ''' change.
    ''' </summary>
    Private Sub SubTotalCalc()

        ' Removes existing subtotal rows first, so repeated calls do not stack extra total rows
        ' into the data.
        fGrid.Subtotal(AggregateEnum.Clear)
        fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Only columns whose names contain 재고금액 are summed. The comparison is case-insensitive and
        ' matches anywhere in the name. A groupOn of -1 at level 0 totals the whole grid instead
        ' of groups, giving a single "합계" row.
        For Each col As Column In fGrid.Cols
            Try
                If InStr(col.Name, "재고금액", CompareMethod.Text) <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' With the total above the data, it sits at row 1, just under the header, and freezing one
        ' row keeps it visible while scrolling.
        If chkSumPosTop.Checked = True Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
        ' The numbering start follows where the total row lands: 2 when the total occupies row 1,
        ' 1 when it is at the bottom.
        If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
            GridNumbering2(fGrid, 2)
        Else
            GridNumbering2(fGrid, 1)
        End If
    End Sub

    ''' <summary>
    ''' Makes four separate passes over the columns, each driven by one checkbox and a substring of
    ''' the column name. Each pass both hides and re-shows, so unchecking a box restores the columns
    ''' it hid.
    ''' </summary>
    Private Sub CheckVisible()
        '계정/그룹/아이템 확인--------------------------------------------------------------------
        If chkInVisibleType.Checked = True Then
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "아이템", CompareMethod.Text) <> 0 Or InStr(col.Name, "계정", CompareMethod.Text) <> 0 Or InStr(col.Name, "그룹", CompareMethod.Text) <> 0 Then
                        col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("체크 오류")
                End Try
            Next
        Else
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "아이템", CompareMethod.Text) <> 0 Or InStr(col.Name, "계정", CompareMethod.Text) <> 0 Or InStr(col.Name, "그룹", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("체크 오류")
                End Try
            Next
        End If
        '보여주기 체크시 .. ------------금액만 보여주기---이 체크 박스가 체크되었고 --------------------------------
        '집계기준 설정시 수량이면 |수량| 금액이면 |금액| 만 보여준다 . --------------------
        '-----------------------------------------------------------------------------

        If chkViewMoneyOnly.Checked = True Then
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                        col.Visible = False
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If
        'check된 날짜--------------------------매출액 소계가 0인 날짜 제외--------------------------------
        '----------------선택된 칼럼 값의 소계가 0 이면 해당 칼럼 제외..---------------------------------
        If chkZeroSumDayExcept.Checked = True Then
            ' Reads each 매출액 column's grand-total cell: the last row when totals are below the
            ' data, row 1 when above. For example, a column whose total cell is 0 gets hidden. If
            ' no total row exists, the compared cell may be a header string; any resulting
            ' conversion error is caught and that column keeps its visibility.
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매출액", CompareMethod.Text) <> 0 Then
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
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매출액", CompareMethod.Text) <> 0 Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        'check된 날짜--------------------------수량 소계가 0인 날짜 제외--------------------------------
        '----------------선택된 칼럼 값의 소계가 0 이면 해당 칼럼 제외..---------------------------------
        '----------------금액만 보여주기가 선택되어 있지않을때 동작.---------------------------------
        If chkViewMoneyOnly.Checked = False Then
            If chkZeroSumCountExcept.Checked = True Then
                For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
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
                For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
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
    ''' Sorting moves the total row with the data, so the total is removed and added again in its
    ''' proper place.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Any error while rebuilding totals after a filter is swallowed, and the grid keeps whatever
    ''' state it reached.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Export requires P_EXPORT and at least one row below the header.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A count of 1 means only the fixed header row exists, i.e. no query has been loaded since
        ' the last clear.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If
        Dim folderFlg As New FolderBrowserDialog
        folderFlg.ShowNewFolderButton = True
        Dim dlgResult As DialogResult = folderFlg.ShowDialog()
        ' The file name is built from the year value and the month item text, e.g.
        ' "품목별_<year>년3월_재고수불표.XLSX". It is used only when the folder dialog returns OK.
        Dim fileName As String = "품목별_" & udResultYear.Value.ToString & "년" & cbResultMonth.SelectedItem.ToString & "_재고수불표.XLSX"
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Try
                ' VisibleOnly leaves out the columns that CheckVisible hid. IncludeFixedCells
                ' keeps the header row in the sheet.
                fGrid.SaveExcel(folderFlg.SelectedPath & "\" & fileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(fileName & " 파일 저장성공..." & vbCrLf & vbCrLf & folderFlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                folderFlg = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Dispose()
    End Sub

    ''' <summary>
    ''' Builds the SELECT for the chosen month. The month is formatted with "0#" so that the string
    ''' is always two digits: index 2 gives "&lt;year&gt;-03-01".
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim Result115 As String = ""
        Dim dayFirstStr As String
        Dim dayLastStr As String
        Dim StartIndex As Integer = 1
        Dim EndIndex As Integer = 31
        dayFirstStr = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        dayLastStr = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        ' Takes characters 8–9, the day part of a yyyy-MM-dd string. dayLastStr must be at least
        ' 10 characters or Substring throws.
        EndIndex = CInt(dayLastStr.Substring(8, 2))
        Result115 = Result115 & "SELECT                                                                           " & vbCrLf
        Result115 = Result115 & "    *                                                                            " & vbCrLf
        Result115 = Result115 & "FROM                                                                             " & vbCrLf
        ' The first-day string is embedded directly as a quoted literal argument to the
        ' table-valued function. The result is ordered by 상품명, which is the row order the grid
        ' first shows.
        Result115 = Result115 & "    [LIGHTERP].[dbo].[재고수불_월간전체] ( '" & dayFirstStr & "' ) AS 수불   " & vbCrLf
        Result115 = Result115 & "ORDER BY                                                                         " & vbCrLf
        Result115 = Result115 & "    수불.상품명                                                                  " & vbCrLf
        ' Debug.Print is compiled only into debug builds, so this logging costs nothing in
        ' release.
        Debug.Print(Result115)
        Return Result115
    End Function

    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Only the total position changes here. SubTotalCalc moves the total row, freezes rows and
    ''' renumbers.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Shared by the client-name box and the year control to recolor the focused control. Any error
    ''' from the helper is ignored.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter acts like Tab on the listed controls. SuppressKeyPress stops the key from also
    ''' reaching the control.
    ''' </summary>
    Private Sub txtClientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClientName.KeyDown, udResultYear.KeyDown, cbResultMonth.KeyDown, chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True

                ' Only the client-name box runs a lookup. The year control is not a TextBox, so it
                ' falls through to moving focus.
                If TypeOf (sender) Is TextBox Then
                    If DirectCast(sender, TextBox).Name = "txtClientName" Then
                        lblClientCode.Text = ""
                        lblClientName.Text = ""
                        txtClientName.Text = txtClientName.Text.Trim
                        If txtClientName.Text.Trim = "" Then
                            MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            txtClientName.Focus()
                            Exit Sub
                        End If

                        ' Clearing the shared receive values first ensures a stale result from an
                        ' earlier lookup cannot look like a new selection.
                        InitReciveValue()
                        InitSendValue()
                        SendValue1 = txtClientName.Text.Trim
                        ' The search form is modal. It reads SendValue1 as the search text and
                        ' reports the choice through ReciveValue1 (code) and ReciveValue2 (name).
                        fmSlipFindAllClientMech.ShowDialog()
                        ' An empty ReciveValue1 means nothing was chosen, so the labels stay blank
                        ' and focus returns to the box.
                        If ReciveValue1 = "" Then
                            txtClientName.Focus()
                            Exit Sub
                        End If
                        lblClientCode.Text = ReciveValue1
                        lblClientName.Text = ReciveValue2
                        txtClientName.Text = ReciveValue2
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
        End Select
    End Sub

    Private Sub chkInVisibleType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInVisibleType.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Only adjusts e.Style; the grid still draws the cell itself. Header cells and the grand-total
    ''' row are skipped, so totals are never highlighted.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Exit Sub
        Try
            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                If e.Row = 1 Then Exit Sub
            Else
                If e.Row = fGrid.Rows.Count - 1 Then Exit Sub
            End If
            ' 전재고, 현재고 and 재고금액 share one rule. The negative check is applied after the highlight
            ' check, so a negative value gets the 부정_배경강조 style even when both boxes are on.
            If fGrid.Cols(e.Col).Name = "전재고" Then
                If chkHighlight현재고.Checked = True Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If
                If chkHighLightMinus현재고.Checked = True Then
                    ' A cell value that cannot be compared with 0 throws; the empty Catch then
                    ' leaves the cell with its normal style.
                    If fGrid(e.Row, "전재고") < 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If
            End If

            If fGrid.Cols(e.Col).Name = "현재고" Then
                If chkHighlight현재고.Checked = True Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If
                If chkHighLightMinus현재고.Checked = True Then
                    If fGrid(e.Row, "현재고") < 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If
            End If

            If fGrid.Cols(e.Col).Name = "재고금액" Then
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
    ''' Refresh forces a repaint, and OwnerDrawCell then rereads both highlight checkboxes for every
    ''' visible cell.
    ''' </summary>
    Private Sub chkHighlight현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighlight현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    Private Sub chkHighLightMinus현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    ''' <summary>
    ''' Uses the fixed face "굴림체" rather than the registry font from load. Column widths are
    ''' recalculated so that the new size still fits.
    ''' </summary>
    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        fGrid.Font = New Global.System.Drawing.Font("굴림체", Convert.ToSingle(udFontSize.Value))
        fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub

    ''' <summary>
    ''' Requires loaded rows and a 품목코드 value on the current row. The year, zero-based month index,
    ''' item code and item name are passed through the shared SendValue fields before fmMain's menu
    ''' handler is called directly.
    ''' </summary>
    Private Sub fGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick
        If fGrid.Rows.Count > 1 AndAlso Not IsNothing(fGrid.Item(fGrid.Row, "품목코드")) Then
            InitSendValue()
            SendValue1 = udResultYear.Value
            ' This is the zero-based index, not the month number: March is sent as 2.
            SendValue2 = cbResultMonth.SelectedIndex
            SendValue3 = fGrid.Item(fGrid.Row, "품목코드")
            SendValue4 = fGrid.Item(fGrid.Row, "상품명")
            fmMain.mnu기간별품목재고수불_Click(sender, e)
        End If
    End Sub

    Private Sub fGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.Click

    End Sub

    ''' <summary>
    ''' Changing the month drops the loaded result. The close button and export then refuse to run
    ''' until the grid is queried again for the new period. SelectionChangeCommitted fires only on
    ''' user changes, not on the SelectedIndex set at load.
    ''' </summary>
    Private Sub cbResultMonth_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cbResultMonth.SelectionChangeCommitted
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub

    ''' <summary>
    ''' Same reset for a year change, so a grid from one year is never exported or closed under
    ''' another.
    ''' </summary>
    Private Sub udResultYear_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udResultYear.ValueChanged
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub

    Private Sub btn마감_Click(sender As System.Object, e As System.EventArgs) Handles btn마감.Click
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        ' Cancel is the default button, so pressing Enter on the prompt does not start the close.
        If MessageBox.Show(udResultYear.Value.ToString & "년 " & cbResultMonth.SelectedItem & "의 재고 마감작업을 하시겠습니까?", "재고 마감 작업 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If fire재고마감() Then
                MessageBox.Show("마감 작업 성공", "마감성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("마감 작업 실패" & vbCrLf & "관리자에게 문의하세요.", "마감실패", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when RunQryInsert gives 0. A result of -1 returns False without a message
    ''' of its own. Any other count shows a message and returns False. An exception shows its
    ''' message and returns False. In every failure case the caller then shows its failure box.
    ''' </summary>
    Private Function fire재고마감() As Boolean
        Dim reVal As Boolean = False
        Try
            Dim effectedRow As Integer = RunQryInsert(MakeQryStr재고마감)
            Select Case effectedRow
                Case -1
                Case 0
                    reVal = True
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return reVal
    End Function

    Private Function MakeQryStr재고마감() As String
        Dim Result115 As String = ""
        Dim dayFirstStr As String
        Dim dayLastStr As String
        Dim StartIndex As Integer = 1
        Dim EndIndex As Integer = 31
        dayFirstStr = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        dayLastStr = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        EndIndex = CInt(dayLastStr.Substring(8, 2))
        Result115 = Result115 & "    DECLARE @작업년월 NVARCHAR(7);                                                                            " & vbCrLf
        Result115 = Result115 & "    DECLARE @익월년월 NVARCHAR(7);                                                                            " & vbCrLf
        Result115 = Result115 & "    DECLARE @작업년월일 NVARCHAR(10);                                                                         " & vbCrLf
        Result115 = Result115 & "    SET @작업년월   = '" & udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "'    " & vbCrLf
        Result115 = Result115 & "    SET @작업년월일 = '" & dayFirstStr & "'                                                               " & vbCrLf
        Result115 = Result115 & "    set @익월년월   = LEFT(DBO.익월시작일(@작업년월일),7)                                                     " & vbCrLf
        ' Deleting the next month's rows before inserting means running the close twice for a
        ' month replaces the rows instead of duplicating them.
        Result115 = Result115 & "    DELETE FROM [LIGHTERP].[DBO].[TBL_GDS_마감재고]                                                           " & vbCrLf
        Result115 = Result115 & "    WHERE 작업년월 = @익월년월                                                                                " & vbCrLf
        Result115 = Result115 & "    INSERT INTO TBL_GDS_마감재고 ( 작업년월, 품목코드 , 전월수량 )                                            " & vbCrLf
        Result115 = Result115 & "    (                                                                                                         " & vbCrLf
        Result115 = Result115 & "    " & vbTab & "SELECT                                                                                                   " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "@익월년월               AS 작업년월 ,                                                                " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "품목.품목코드           AS 품목코드 ,                                                                " & vbCrLf
        ' The LEFT JOIN keeps every row of 품목코드, so an item missing from 재고마감_월간전체 still gets a
        ' row, with quantity 0 through ISNULL.
        Result115 = Result115 & "    " & vbTab & vbTab & "ISNULL(전월.현재고,0)   AS 전월수량                                                                  " & vbCrLf
        Result115 = Result115 & "    " & vbTab & "FROM                                                                                                     " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "품목코드 AS 품목                                                                                     " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "LEFT JOIN                                                                                            " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "[LIGHTERP].[DBO].[재고마감_월간전체](@작업년월일) AS 전월                                            " & vbCrLf
        Result115 = Result115 & "    " & vbTab & vbTab & "ON 품목.품목코드  =  전월.품목코드                                                                   " & vbCrLf
        Result115 = Result115 & "    )                                                                                                         " & vbCrLf
        Debug.Print(Result115)
        Return Result115
    End Function
End Class
