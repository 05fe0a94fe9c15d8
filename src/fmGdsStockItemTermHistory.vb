' Loads one item's stock receipt and issue trace for one calendar month from a stored procedure,
' shows it in a C1FlexGrid with a grand-total row, and lets the user hide column groups, highlight
' stock balances, export to Excel, and open the source slip. An item is chosen through the
' fmSlipFindGds dialog, which exchanges values with this form through the shared SendValue and
' ReciveValue globals. btnResult_Click then runs GetData, binds the result, and calls
' SetDecFormat, SubTotalCalc and CheckVisible in that order. CheckVisible reads the total row that
' SubTotalCalc places, so the subtotal must exist before visibility is applied. Another form can
' preload the search by setting SendValue1 to SendValue4 before this form loads.
Imports LightERP.modDatabase
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid

Public Class fmGdsStockItemTermHistory

#Region " [기본설정] "
    ''' <summary>
    ''' Holds the DataTable returned by GetData and is the grid's data source; it is emptied and
    ''' detached before each new query.
    ''' </summary>
    Private bindingSource1 As New BindingSource

    ''' <summary>
    ''' Runs the stored procedure with three NVarChar inputs (start date, end date, item code) and
    ''' returns its first result set as a new DataTable. The grid's columns come from whatever
    ''' columns the procedure returns, because AutoGenerateColumns is on.
    ''' </summary>
    Public Function GetData(ByVal str시작일 As String, ByVal str종료일 As String, ByVal str검색품목코드 As String) As DataTable
        Dim connection As New SqlConnection(SqlConnectString.ConnectionString)
        Dim command As New SqlCommand("기간별품목_재고수불추적", connection)
        command.Connection = connection
        command.CommandType = CommandType.StoredProcedure

        '매개변수
        Dim param1 As New SqlParameter("@시작일", SqlDbType.NVarChar, 10)
        param1.Direction = System.Data.ParameterDirection.Input
        param1.IsNullable = True
        param1.Value = str시작일
        command.Parameters.Add(param1)

        Dim param2 As New SqlParameter("@종료일", SqlDbType.NVarChar, 10)
        param2.Direction = System.Data.ParameterDirection.Input
        param2.IsNullable = True
        param2.Value = str종료일
        command.Parameters.Add(param2)

        ' The item code parameter allows up to 50 characters; the two date parameters allow 10,
        ' enough for a year-month-day string.
        Dim param4 As New SqlParameter("@검색품목코드", SqlDbType.NVarChar, 50)
        param4.Direction = System.Data.ParameterDirection.Input
        param4.IsNullable = True
        param4.Value = str검색품목코드
        command.Parameters.Add(param4)

        Dim adapter As New SqlDataAdapter(command)
        Dim table As New DataTable
        ' Invariant culture keeps the table's sorting and string comparisons independent of the
        ' machine's regional settings.
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done.
        adapter.Fill(table)
        Return table
    End Function

    ''' <summary>
    ''' Clears both shared exchange buffers on close so the next form that reads them does not act
    ''' on stale values.
    ''' </summary>
    Private Sub fmGdsStockItemTermHistory_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call InitSendValue() '입력변수초기화
        Call InitReciveValue() '입력변수초기화
    End Sub

    Public Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '폼 크기 설정
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height / 100 * 70
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width / 100 * 70
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height / 100 * 30
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width / 100 * 30
        '그리드 설정
        Call GridStyleEnable(fGrid)
        ' Font name and size come from the registry, with defaults used when the values are
        ' absent.
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
        '전체기간
        udResultYear.Value = Now.Year
        Dim intLoop As Integer = 0
        ' Adds items "1월" to "12월", so a SelectedIndex of 0 to 11 maps to month number
        ' SelectedIndex + 1 when the query dates are built.
        For intLoop = 1 To 12
            cbResultMonth.Items.Add(intLoop & "월")
        Next
        cbResultMonth.SelectedIndex = Now.Month - 1
        '합계기준 선택
        For intLoop = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(intLoop))
        Next
        cboResultType.SelectedIndex = 0
        ' A non-empty SendValue1 means another form asked for a ready-made result, so the values
        ' are applied and the search runs at once.
        If SendValue1 <> "" Then
            Call SetSendValue()
            Call btnResult_Click(sender, e)
        End If
        ' The buffer is cleared after use so a later opening of the form does not repeat the
        ' preloaded search.
        Call InitSendValue()
        ' Setting these boxes raises their CheckedChanged handlers whenever the value actually
        ' changes, which rebuilds totals or repaints the grid.
        chkSumPosTop.Checked = True
        chkHighLightMinus현재고.Checked = True
        chkHighlight현재고.Checked = True
        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Must run before btnResult_Click. SendValue2 is a zero-based month index, not a month number.
    ''' Putting the same name in both lblGdsName and txtGdsName makes btnResult_Click skip the
    ''' lookup dialog and query SendValue3 directly.
    ''' </summary>
    Public Sub SetSendValue()
        'SendValues 로직에 의해 폼이 실행되면 SetSendValue() -> Btnresult_Click() 실행 순서
        udResultYear.Value = SendValue1
        cbResultMonth.SelectedIndex = SendValue2
        txtGdsCode.Text = SendValue3
        lblGdsName.Text = SendValue4
        txtGdsName.Text = SendValue4
    End Sub
#End Region

#Region " [집계리스트 출력및수정] "
    Public Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' lblGdsName keeps the name of the last confirmed item. A different text in txtGdsName
        ' means the user typed a new search, so the item must be looked up again before querying.
        If Not lblGdsName.Text.Equals(txtGdsName.Text.Trim) Then
            txtGdsCode.Text = ""
            lblGdsName.Text = ""
            txtGdsName.Text = txtGdsName.Text.Trim 'trim
            If txtGdsName.Text.Trim = "" Then
                MessageBox.Show("검색할 품목코드 또는 품목명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtGdsName.Focus()
                Exit Sub
            End If
            Call InitReciveValue() '입력변수초기화
            Call InitSendValue() '출력변수에 값 대입
            ' The search text goes to fmSlipFindGds in SendValue1. The dialog's answer comes back
            ' as a code in ReciveValue1 and a name in ReciveValue2, and an empty code means no
            ' item was chosen.
            SendValue1 = txtGdsName.Text.Trim
            ' TopMost is dropped while the modal lookup is open so the dialog can appear above
            ' this form, then restored afterwards.
            Me.TopMost = False
            fmSlipFindGds.ShowDialog()
            Call InitSendValue()
            Me.TopMost = True
            If ReciveValue1 = "" Then
                txtGdsName.Focus()
                Exit Sub
            Else
                txtGdsCode.Text = ReciveValue1
                lblGdsName.Text = ReciveValue2
                txtGdsName.Text = ReciveValue2
            End If
        End If
        ' No confirmed item code means there is nothing to query.
        If txtGdsCode.Text = "" Then Exit Sub

        Try
            bindingSource1.Clear()
            bindingSource1.DataSource = Nothing
        Catch ex As Exception
        End Try

        Try
            fGrid.DataSource = Nothing
        Catch ex As Exception
        End Try
        ' Leaves only the fixed header row before the new data is bound.
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True
        ' Builds a first-of-month string from the year and month. For month index 2, Format(3,
        ' "0#") gives "03", producing "year-03-01". That string is passed through
        ' DateFirstDayOfString and DateLastDayOfString to give the start and end arguments.
        bindingSource1.DataSource = GetData(DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01"), DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01"), txtGdsCode.Text)

        ' Inputs and export stay disabled while the grid is bound, formatted and totalled, and are
        ' re-enabled at the end.
        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        fGrid.DataSource = bindingSource1

        '금액 자릿수 조절(엑셀변환시 적용되므로 커스텀포맷은 안됨)
        Call SetDecFormat()
        '하단합계 계산
        Call SubTotalCalc()
        'autosize
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        'visible
        Call CheckVisible()
        ' Keeps the first three columns in place when the user scrolls horizontally.
        fGrid.Cols.Frozen = 3 '전표번호,매,비 까지 틀고정
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Centers every header and applies the N0 format (thousands separators, no decimals) to each
    ''' column to the right of "품명". If no "품명" column exists, the lookup throws, the error is
    ''' caught for each column, and no number format is applied.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            col.TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Try
                If col.Index > fGrid.Cols("품명").Index Then
                    col.Format = "N0"
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Removes any previous totals, then adds one Sum grand total (groupOn -1) for each quantity
    ''' column. Because it clears first, it can be rerun after a sort, a filter or a position change
    ''' without stacking totals.
    ''' </summary>
    Private Sub SubTotalCalc()
        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
        fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        End If
        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            '생산수량
            Try
                ' InStr returns the match position, and any nonzero position counts as True. A
                ' column is summed whenever its name contains the text anywhere, compared without
                ' case.
                If InStr(col.Name, "생산수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            '매입수량
            Try
                If InStr(col.Name, "매입수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            '반품수량
            Try
                If InStr(col.Name, "반품수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            '매출수량
            Try
                If InStr(col.Name, "매출수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' When totals sit on top, freezing one row keeps the total row visible while scrolling.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
        Try
            ' Later code relies on the total row being row 1 when it is above the data and the
            ' last row when it is below. GridNumbering2 receives 2 or 1 to match this layout.
            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                '순번
                Call GridNumbering2(fGrid, 2)
                '전일잔고,잔량 변경
                fGrid(1, "전재고") = fGrid(2, "전재고")
                fGrid(1, "잔량") = fGrid(fGrid.Rows.Count - 1, "잔량")
            Else
                '순번
                Call GridNumbering2(fGrid, 1)
                '전재고,잔량 변경
                fGrid(fGrid.Rows.Count - 1, "전재고") = fGrid(1, "전재고")
                ' With totals below, the last row is the total, so Rows.Count - 2 is the last data
                ' row.
                fGrid(fGrid.Rows.Count - 1, "잔량") = fGrid(fGrid.Rows.Count - 2, "잔량")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies four independent visibility switches by matching substrings in column names. Each
    ''' switch re-shows its columns when it is unchecked, so the method can be called repeatedly
    ''' from any option handler.
    ''' </summary>
    Private Sub CheckVisible()
        If chkInVisibleType.Checked Then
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

        '수량 숨기기
        If chkViewMoneyOnly.Checked Then
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) Then col.Visible = False
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        Else
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) Then col.Visible = True
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        ' Reads each 매출액 column's value in the total row, row 1 or the last row depending on
        ' SubtotalPosition, and hides the column when it is 0. This only works after SubTotalCalc
        ' has built that row.
        If chkZeroSumDayExcept.Checked Then '매출액 소계가 0인 날짜 제거
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매출액", CompareMethod.Text) Then
                        If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData Then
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
                    If InStr(col.Name, "매출액", CompareMethod.Text) Then
                        col.Visible = True
                    End If
                Catch ex As Exception
                    Debug.Print("보여주기 check 선택 오류")
                End Try
            Next
        End If

        ' Runs after the money-only block. When money-only is on, all 수량 columns are already
        ' hidden and this block is skipped. When it is off, all of them were just re-shown, and
        ' this block may hide those whose total is 0.
        If chkViewMoneyOnly.Checked = False Then '금액만 보여주기일 때는 사용하지 않음
            If chkZeroSumCountExcept.Checked Then '매출수량 소계가 0인 날짜 제거
                For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                    Try
                        If InStr(col.Name, "수량", CompareMethod.Text) Then
                            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData Then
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
    ''' Sorting moves rows, so the total row and the carried-over 전재고 and 잔량 values are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        Call SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Filtering changes which rows count, so totals are recomputed, and any error leaves the grid
    ''' without totals.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            Call SubTotalCalc()
        Catch ex As Exception
            '에러면 합계구하는 부분생략
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A count of one means only the header row exists.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtGdsName.Focus()
            Exit Sub
        End If

        With New FolderBrowserDialog
            .ShowNewFolderButton = True
            Dim result As DialogResult = .ShowDialog
            Dim SaveFileName As String
            ' The file name is built from year, month text and item name, for example "품목_" + year
            ' + "년3월_수불추적(name).XLSX".
            SaveFileName = "품목_" & udResultYear.Value.ToString _
                            & "년" & cbResultMonth.SelectedItem.ToString & "_수불추적" _
                            & "(" & lblGdsName.Text.ToString & ")" & ".XLSX"

            If result = DialogResult.OK Then
                Try
                    ' '*' becomes 'x' before the general pass, in which every other character not
                    ' allowed in a file name becomes '_'.
                    Dim strSafeName As String = Replace(SaveFileName.Trim, "*", "x")
                    For Each ch As Char In System.IO.Path.GetInvalidFileNameChars()
                        strSafeName = strSafeName.Replace(ch, "_"c)
                    Next
                    Dim strFileName As String = .SelectedPath & "\" & strSafeName
                    strFileName = Replace(strFileName, "*", "x")
                    ' VisibleOnly leaves out the columns hidden by CheckVisible, and
                    ' IncludeFixedCells keeps the header row in the workbook.
                    fGrid.SaveExcel(strFileName, FileFlags.VisibleOnly Or FileFlags.IncludeFixedCells)
                    MessageBox.Show(SaveFileName & " 파일 저장성공..." & vbNewLine & vbNewLine & .SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("파일저장실패 : " & ex.Message)
                End Try
            End If
        End With
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
#End Region

#Region " [옵션] "
    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        Call CheckVisible()
    End Sub

    ''' <summary>
    ''' Moving the total row changes its index, so totals and the carried balances are rebuilt.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        Call SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Reapplies visibility so that 매출액 columns with a zero total are hidden or shown again.
    ''' </summary>
    Private Sub chkZeroSumDayExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '매출액 소계가 0원인 날짜 제거
        Call CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '수량 소계가 0원인 날짜 제거
        Call CheckVisible()
    End Sub

    ''' <summary>
    ''' Any error from the focus-color helper is ignored.
    ''' </summary>
    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGdsName.GotFocus, udResultYear.GotFocus
        Try
            Call txtBoxGotFocusColor(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGdsName.LostFocus, udResultYear.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter acts like Tab on these controls, and SuppressKeyPress stops the key from also reaching
    ''' the control. In txtGdsName it always runs the item lookup, even if the text is unchanged,
    ''' and moves on without querying.
    ''' </summary>
    Private Sub txtGdsName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGdsName.KeyDown, cbResultMonth.KeyDown, udResultYear.KeyDown, chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If TypeOf (sender) Is TextBox Then
                    If DirectCast(sender, TextBox).Name = "txtGdsName" Then
                        txtGdsCode.Text = ""
                        lblGdsName.Text = ""
                        txtGdsName.Text = txtGdsName.Text.Trim 'trim
                        If txtGdsName.Text.Trim = "" Then
                            MessageBox.Show("검색할 품목코드 또는 품목명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtGdsName.Focus()
                            Exit Sub
                        End If
                        Call InitReciveValue() '입력변수초기화
                        Call InitSendValue() '출력변수에 값 대입
                        SendValue1 = txtGdsName.Text.Trim
                        Me.TopMost = False
                        fmSlipFindGds.ShowDialog()
                        Call InitSendValue()
                        Me.TopMost = True
                        If ReciveValue1 = "" Then
                            txtGdsName.Focus()
                            Exit Sub
                        Else
                            txtGdsCode.Text = ReciveValue1
                            lblGdsName.Text = ReciveValue2
                            txtGdsName.Text = ReciveValue2
                            ' The arguments mean forward, tab stops only, include nested controls,
                            ' and wrap around.
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    End If
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
        End Select
    End Sub

    Private Sub chkInVisibleType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInVisibleType.CheckedChanged
        Call CheckVisible()
    End Sub

    ''' <summary>
    ''' Custom styling applies only to data cells, so fixed rows and columns and the total row keep
    ''' their normal look.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Exit Sub
        Try
            '첫행, 끝행 스킵
            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                If e.Row = 1 Then Exit Sub
            Else
                If e.Row = fGrid.Rows.Count - 1 Then Exit Sub
            End If

            '전재고,잔량 강조
            If fGrid.Cols(e.Col).Name = "전재고" Then
                If chkHighlight현재고.Checked Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If
                If chkHighLightMinus현재고.Checked Then
                    If fGrid(e.Row, "전재고") <= 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If
            End If
            If fGrid.Cols(e.Col).Name = "잔량" Then
                If chkHighlight현재고.Checked Then
                    e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                End If
                If chkHighLightMinus현재고.Checked Then
                    If fGrid(e.Row, "잔량") <= 0 Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " [옵션] "
    ''' <summary>
    ''' Refresh repaints the grid, which calls OwnerDrawCell again with the new option value.
    ''' </summary>
    Private Sub chkHighlight현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighlight현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    Private Sub chkHighLightMinus현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    ''' <summary>
    ''' Only the size comes from the up-down control; the font name is read from the registry again.
    ''' Columns are resized to fit the new size.
    ''' </summary>
    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Convert.ToSingle(udFontSize.Value))
        fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub
#End Region

    Private Sub fmGdsStockItemTermHistory_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Puts the slip number, date and item code of the clicked row into shared fields, then opens
    ''' the main form's slip screen that matches the row's 수불구분 value. Any other value opens
    ''' nothing, and rows with no 전표번호 value are skipped.
    ''' </summary>
    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
        If fGrid.Rows.Count > 1 AndAlso Not IsNothing(fGrid.Item(fGrid.Row, "전표번호")) Then
            formSendSlipNo = fGrid.Item(fGrid.Row, "전표번호").ToString
            formSendSlipDate = fGrid.Item(fGrid.Row, "일자").ToString
            formSendSlipSubKey = ""
            formSendSlipGdsCode = fGrid.Item(fGrid.Row, "품목코드").ToString
            Select Case fGrid.Item(fGrid.Row, "수불구분")
                Case "생산"
                    fmMain.mnuSlipJob_ProductionRequestComplete_Click(sender, e)
                Case "매입"
                    fmMain.mnuSlipJob_Norravia_Click(sender, e)
                Case "반품"
                    fmMain.mnuSlipJob_ReturnMech_Click(sender, e)
                Case "매출"
                    fmMain.mnuSlipJob_Mech_Click(sender, e)
            End Select
        End If
    End Sub


End Class
