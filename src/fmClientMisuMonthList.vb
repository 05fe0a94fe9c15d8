' Shows a monthly receivables table for every client from a SQL table-valued function and lets
' admins close the month by storing each client's balance as the next month's opening balance. On
' load, the form fills the year, month and type pickers. The search button builds the query in
' MakeQryStr, fills a DataTable through GetData, binds it to fGrid via bindingSource1, then
' formats the amount columns and adds grand totals. Sorting, filtering and moving the total row
' rerun SubTotalCalc. Changing the year or month empties the grid, so export and closing never act
' on rows from another period.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Public Class fmClientMisuMonthList
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs the given SELECT text and returns the result as a new DataTable; the adapter's Fill
    ''' opens and closes the connection itself. Exceptions reach the caller, which shows the
    ''' message.
    ''' </summary>
    Private Shared Function GetData(ByVal sqlCommand As String) As DataTable
        Dim sqlConnection1 As New SqlConnection(modDatabase.SqlConnectString.ConnectionString)
        Dim command As SqlCommand
        Dim adapter As SqlDataAdapter
        Dim table As DataTable
        command = New SqlCommand(sqlCommand, sqlConnection1)
        adapter = New SqlDataAdapter()
        adapter.SelectCommand = command
        table = New DataTable()
        ' The invariant culture keeps the table's formatting and comparisons independent of the
        ' user's regional settings.
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table)
        Return table
    End Function
    Private bindingSource1 As New BindingSource()
    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only users with P_ADMIN see the month-closing button and its info labels; for everyone
        ' else they keep their designer visibility.
        If UserPermission.P_ADMIN Then
            btn마감.Visible = True
            lbl마감정보1.Visible = True
            lbl마감정보2.Visible = True
            lbl마감정보3.Visible = True
        End If
        '그리드 속성 설정
        GridStyleEnable(fGrid)

        ' The font name and size come from the registry, falling back to 굴림 at size 9 when no
        ' value is stored.
        fGrid.Font = New Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
        udResultYear.Value = Now.Year
        For i As Integer = 1 To 12
            cbResultMonth.Items.Add(i & "월")
        Next
        ' Item 0 is 1월, so the current month number minus one selects the matching item.
        cbResultMonth.SelectedIndex = Now.Month - 1
        For i As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next
        cboResultType.SelectedIndex = 0
    End Sub
    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        '검색버튼
        bindingSource1.DataSource = Nothing             '데이터 소스 초기화(메모리 해제)
        ' Rows.Count = 1 keeps only the fixed header row, so no rows from the previous search
        ' survive a failed query.
        fGrid.DataSource = Nothing                      '그리드 소스 초기화(메모리 해제)
        fGrid.Rows.Count = 1                            '그리드 행 1개 제외 삭제
        fGrid.AutoGenerateColumns = True                '컬럼 자동생성 On
        Me.Cursor = Cursors.WaitCursor
        ' The criteria group and export button stay disabled while the query runs, so no second
        ' search or export can start midway.
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False
        Try
            ' If the query throws, the catch restores the cursor and controls and exits, leaving
            ' the grid empty.
            bindingSource1.DataSource = GetData(MakeQryStr) 'SQL Query 수행
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
            GroupBox1.Enabled = True
            btnSaveXls.Enabled = True
            Exit Sub
        End Try
        ' Binding must come before formatting and totals, because SetDecFormat and SubTotalCalc
        ' work on the columns AutoGenerateColumns creates from the result.
        fGrid.DataSource = bindingSource1               '그리드에 데이터 소스 대입
        SetDecFormat()                                  '소숫점 없애기
        SubTotalCalc()
        fGrid.AutoResize = True

        fGrid.AutoSizeCols()
        CheckVisible()
        ' Keeps the first three columns in place during horizontal scrolling, presumably the row
        ' header and client identification columns.
        fGrid.Cols.Frozen = 3
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
    End Sub
    ''' <summary>
    ''' Centres every header caption and gives each column to the right of 업체명 the N0 format:
    ''' thousands separators, no decimals.
    ''' </summary>
    Private Sub SetDecFormat()
        Dim col As Column
        For Each col In fGrid.Cols
            col.TextAlignFixed = TextAlignEnum.CenterCenter
            Try
                ' If the result has no 업체명 column, the lookup fails; the exception is caught for
                ' that column only, and its format stays as it was.
                If col.Index > fGrid.Cols("업체명").Index Then
                    col.Format = "N0"
                End If
            Catch ex As Exception
                System.Diagnostics.Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grand-total row from scratch. Clear removes any earlier subtotal rows first, so
    ''' repeated calls after a sort, filter or position change never stack totals.
    ''' </summary>
    Private Sub SubTotalCalc()

        '소계
        fGrid.Subtotal(AggregateEnum.Clear)
        fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        ' The chkSumPosTop checkbox decides whether the total row goes above or below the data.
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If
        Dim col As Column
        ' Each column whose name contains one of the seven amount labels gets a Sum, compared
        ' case-insensitively by InStr. A level of 0 with groupOn -1 makes one grand total over all
        ' rows, captioned 합계. Every test has its own Try, so one failing Subtotal call does not
        ' stop the others.
        For Each col In fGrid.Cols
            Try
                If InStr(col.Name, "1.전미수", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "2.매출액", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "3.반품액", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "4.공급가(2-3)", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "5.합계액(4*1.1)", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "6.입금액", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "현재미수(1+5)-6", CompareMethod.Text) <> 0 Then fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' With the total on top it sits in row 1, right under the header. Freezing one row keeps
        ' it visible while scrolling.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If

        ' The first data row moves down to 2 when the total row takes row 1, so numbering starts
        ' there instead of at 1.
        If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
            GridNumbering2(fGrid, 2)
        Else
            GridNumbering2(fGrid, 1)
        End If

    End Sub
    Private Sub CheckVisible()
    End Sub
    ''' <summary>
    ''' Sorting moves the total row together with the data, so the totals are rebuilt in the
    ''' position the checkbox asks for.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub
    ''' <summary>
    ''' A filter changes the visible rows, so the totals are recalculated. Any error here is
    ''' swallowed so filtering itself still works.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        ' Export needs P_EXPORT. Without it the user gets a message and nothing is written.
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A row count of 1 or less means only the header row exists, so there is nothing to
        ' export.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        Else
            Dim fdlg As New System.Windows.Forms.FolderBrowserDialog
            fdlg.ShowNewFolderButton = True
            Dim result As DialogResult = fdlg.ShowDialog()
            ' The file name combines the year value and the month item text, for example
            ' …년3월_미수현황표.XLSX for the third month.
            Dim defaultFileName As String = "업체별_" & Me.udResultYear.Value.ToString &
                                            "년" & Me.cbResultMonth.SelectedItem.ToString & "_미수현황표.XLSX"
            If result = Windows.Forms.DialogResult.OK Then
                Try
                    ' IncludeFixedCells writes the header row. VisibleOnly skips hidden rows and
                    ' columns, so a filtered grid exports only what is on screen.
                    fGrid.SaveExcel((fdlg.SelectedPath & "\" & defaultFileName.Trim), FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                    MessageBox.Show(defaultFileName & " 파일 저장성공..." & vbCrLf & vbCrLf & fdlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("파일저장실패 : " & ex.Message)
                Finally
                    fdlg = Nothing
                End Try
            End If

        End If
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds the SELECT for the search button. Only firstDay reaches the SQL: the month index plus
    ''' one is padded by "0#" to two digits (index 2 gives 03), and the result passes through
    ''' DateFirstDayOfString before going into 미수현황_월간전체. Rows are sorted by client name.
    ''' </summary>
    Private Function MakeQryStr() As String
        Dim qryStr As String = ""
        Dim firstDay As String
        Dim lastDay As String
        Dim 해당월갯수 As Integer = 1
        Dim 집계기준날짜 As Integer = 31
        firstDay = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        lastDay = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        집계기준날짜 = lastDay.Substring(8, 2)

        qryStr = qryStr & "SELECT                                                                               " & vbCrLf
        qryStr = qryStr & "    *                                                                                " & vbCrLf
        qryStr = qryStr & "FROM                                                                                 " & vbCrLf
        qryStr = qryStr & "    [LIGHTERP].[dbo].[미수현황_월간전체] ( '" & firstDay & "' ) AS 미수현황 " & "  " & vbCrLf
        qryStr = qryStr & "ORDER BY                                                                             " & vbCrLf
        qryStr = qryStr & "    미수현황.업체명                                                                  " & vbCrLf
        System.Diagnostics.Debug.Print(qryStr)
        Return qryStr
    End Function
    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub
    Private Sub chkZeroSumDayExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub
    Private Sub txtClientName_KeyDown(sender As Object, e As KeyEventArgs) _
        Handles txtClientName.KeyDown,
                chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown,
                cbResultMonth.KeyDown, udResultYear.KeyDown
        ' Enter is handled on every listed control. SuppressKeyPress stops the key from being
        ' processed further, for example as a beep.
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If TypeOf sender Is TextBox Then
                    ' Only txtClientName runs the client lookup. Its labels are cleared first, so
                    ' a cancelled lookup leaves no stale code or name.
                    If DirectCast(sender, TextBox).Name = "txtClientName" Then
                        lblClientCode.Text = ""
                        lblClientName.Text = ""

                        txtClientName.Text = txtClientName.Text.Trim

                        If txtClientName.Text.Trim = "" Then
                            MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtClientName.Focus()
                            Exit Sub
                        End If

                        '초기화
                        Call InitReciveValue()
                        Call InitSendValue()

                        '키값 대입
                        SendValue1 = txtClientName.Text.Trim

                        '검색창 열기
                        fmSlipFindAllClientMech.ShowDialog()

                        ' An empty ReciveValue1 after the dialog closes means nothing was picked,
                        ' so focus returns to the text box and the labels stay empty.
                        If ReciveValue1 = "" Then
                            txtClientName.Focus()
                            Exit Sub
                        End If


                        ' ReciveValue1 fills the code label and ReciveValue2 the name label, and
                        ' the text box is replaced with that name.
                        lblClientCode.Text = ReciveValue1
                        lblClientName.Text = ReciveValue2
                        txtClientName.Text = ReciveValue2

                        SelectNextControl(ActiveControl, True, True, True, True)
                    End If
                Else
                    '포멧이 텍스트박스가 아닐 경우 다음 컨트롤로 포커스 이동
                    SelectNextControl(ActiveControl, True, True, True, True)
                End If
        End Select
    End Sub

    Private Sub chkInVisibleType_CheckedChanged(sender As Object, e As EventArgs) Handles chkInVisibleType.CheckedChanged
        CheckVisible()
    End Sub
    Private Sub fGrid_OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then
            Return
        End If
        Try

            If fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData Then
                If e.Row = 1 Then Return
            Else
                If e.Row = fGrid.Rows.Count - 1 Then Return
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub
    Private Sub chkHighlight현재고_CheckedChanged(sender As Object, e As EventArgs) Handles chkHighlight현미수.CheckedChanged
        fGrid.Refresh()
    End Sub
    Private Sub chkHighLightMinus현재고_CheckedChanged(sender As Object, e As EventArgs) Handles chkHighLightMinus현미수.CheckedChanged
        fGrid.Refresh()
    End Sub
    Private Sub udFontSize_ValueChanged(sender As Object, e As EventArgs) Handles udFontSize.ValueChanged
        ' The slider always switches to 굴림체, whatever registry font was loaded at start. Columns
        ' are then resized to fit the new glyph width.
        fGrid.Font = New Drawing.Font("굴림체", Convert.ToSingle(udFontSize.Value))
        fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub
    Private Sub fGrid_DoubleClick(sender As Object, e As EventArgs) Handles fGrid.DoubleClick
    End Sub
    Private Sub fGrid_Click(sender As Object, e As EventArgs) Handles fGrid.Click
    End Sub
    Private Sub cbResultMonth_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbResultMonth.SelectionChangeCommitted
        ' Changing the period throws away the shown result, so export and closing cannot run with
        ' a grid that belongs to another month.
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub
    Private Sub udResultYear_ValueChanged(sender As Object, e As EventArgs) Handles udResultYear.ValueChanged
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Clear()
    End Sub
    Private Sub btn마감_Click(sender As Object, e As EventArgs) Handles btn마감.Click
        ' Closing needs a searched result, even though the closing SQL itself does not read the
        ' grid.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        Else
            ' Button2, Cancel, is the default, so pressing Enter does not start the closing by
            ' accident.
            If MessageBox.Show(udResultYear.Value.ToString & "년 " & cbResultMonth.SelectedItem & "의 미수금 마감작업을 하시겠습니까?", "미수금 마감 작업 확인",
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                If fire미수금마감() = True Then
                    MessageBox.Show("마감 작업 성공", "마감성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("마감 작업 실패" & vbCrLf & "관리자에게 문의하세요.", "마감실패", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when RunQryInsert returns 0. A return of -1 gives False without a message
    ''' here. Any other value, or an exception, shows a message and also gives False.
    ''' </summary>
    Private Function fire미수금마감() As Boolean
        Dim bResult As Boolean = False
        Try
            Select Case RunQryInsert(MakeQryStr미수금마감)
                Case 0
                    bResult = True
                Case -1

                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bResult
    End Function
    Private Function MakeQryStr미수금마감() As String
        Dim qryStr As String = ""
        Dim firstDay As String
        Dim lastDay As String
        Dim 해당월갯수 As Integer = 1
        Dim 집계기준날짜 As Integer = 31
        firstDay = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        lastDay = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        집계기준날짜 = lastDay.Substring(8, 2)
        qryStr = qryStr & "    DECLARE @작업년월 NVARCHAR(7);                                                                            " & vbCrLf
        qryStr = qryStr & "    DECLARE @익월년월 NVARCHAR(7);                                                                            " & vbCrLf
        qryStr = qryStr & "    DECLARE @작업년월일 NVARCHAR(10);                                                                         " & vbCrLf
        qryStr = qryStr & "    SET @작업년월   = '" & udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "'    " & vbCrLf
        qryStr = qryStr & "    SET @작업년월일 = '" & firstDay & "'                                                               " & vbCrLf
        qryStr = qryStr & "    set @익월년월   = LEFT(DBO.익월시작일(@작업년월일),7)                                                     " & vbCrLf
        ' The DELETE runs before the INSERT, so each rerun for the same month replaces that
        ' month's rows in TBL_CLI_마감미수 instead of adding duplicates.
        qryStr = qryStr & "    DELETE FROM [LIGHTERP].[DBO].[TBL_CLI_마감미수]                                                           " & vbCrLf
        qryStr = qryStr & "    WHERE 작업년월 = @익월년월                                                                                " & vbCrLf
        ' Writes one row per 매출처CODE client, carrying its 현재미수 from 미수마감_월간전체 as 전월미수. The LEFT
        ' JOIN with ISNULL stores 0 for clients with no row in that function.
        qryStr = qryStr & "    INSERT INTO TBL_CLI_마감미수 ( 작업년월, 업체코드 , 전월미수 )                                            " & vbCrLf
        qryStr = qryStr & "    (                                                                                                         " & vbCrLf
        qryStr = qryStr & "    SELECT                                                       " & vbCrLf
        qryStr = qryStr & "        @익월년월                              AS 작업년월 ,     " & vbCrLf
        qryStr = qryStr & "        매출처.업체code                        AS 업체코드 ,     " & vbCrLf
        qryStr = qryStr & "        ISNULL(전월미수.[현재미수] ,0)         AS 전월미수       " & vbCrLf
        qryStr = qryStr & "    FROM                                                         " & vbCrLf
        qryStr = qryStr & "        매출처CODE                       AS 매출처               " & vbCrLf
        qryStr = qryStr & "        LEFT JOIN                                                " & vbCrLf
        qryStr = qryStr & "        [미수마감_월간전체](@작업년월일) AS 전월미수             " & vbCrLf
        qryStr = qryStr & "        ON 매출처.업체code = 전월미수.업체코드                   " & vbCrLf
        qryStr = qryStr & "    )                                                            " & vbCrLf
        System.Diagnostics.Debug.Print(qryStr)
        Return qryStr
    End Function
End Class
