' Shows one item's movement history for a chosen year and month. The user picks the item through a
' search dialog; the form runs a stored procedure for that month and binds the resulting table to
' the C1FlexGrid fGrid. It then formats numeric columns, adds one grand-total row and shows or
' hides columns by checkbox. The search dialog and callers exchange values through the shared
' SendValue and ReciveValue variables: SendValue1 carries the search text in, and ReciveValue1 and
' ReciveValue2 bring the chosen code and name back. Sorting, filtering and the total-position
' checkbox rerun the subtotal step, while the highlight checkboxes only repaint through the
' owner-draw handler. If SendValue1 is already set when the form loads, the form is prefilled from
' SendValue1 to SendValue4 and queried at once.
Imports System.Data.SqlClient

Public Class fmPartsStockItemTermHistory
    ''' <summary>
    ''' Sits between the DataTable from GetData and fGrid; btnResult_Click clears it and detaches
    ''' its source before each new query, so rows from the previous item never mix with the new
    ''' ones.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()

    ''' <summary>
    ''' Runs the stored procedure with the three values as NVarChar inputs and returns every row it
    ''' yields in a new DataTable. The dates go in as strings, so the caller controls their format;
    ''' size 10 fits a yyyy-MM-dd value. Fill opens and closes the connection itself, and any SQL
    ''' error propagates to the caller.
    ''' </summary>
    Public Function GetData(ByVal str시작일 As String, ByVal str종료일 As String, ByVal str검색품목코드 As String) As DataTable

        Dim SqlConn As SqlConnection = New SqlConnection(SqlConnectString.ConnectionString)
        Dim SqlCmd As SqlCommand = New SqlCommand("기간별자재_재고수불추적", SqlConn)
        Dim sqlParam As SqlParameter

        SqlCmd.Connection = SqlConn
        SqlCmd.CommandType = CommandType.StoredProcedure

        'Parameters
        sqlParam = New SqlParameter("@시작일", SqlDbType.NVarChar, 10)
        sqlParam.Direction = ParameterDirection.Input
        sqlParam.IsNullable = True
        sqlParam.Value = str시작일
        SqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@종료일", SqlDbType.NVarChar, 10)
        sqlParam.Direction = ParameterDirection.Input
        sqlParam.IsNullable = True
        sqlParam.Value = str종료일
        SqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlParameter("@검색자재코드", SqlDbType.NVarChar, 50)
        sqlParam.Direction = ParameterDirection.Input
        sqlParam.IsNullable = True
        sqlParam.Value = str검색품목코드
        SqlCmd.Parameters.Add(sqlParam)

        Dim adapter As New SqlDataAdapter(SqlCmd)
        Dim table18 As New DataTable()
        ' Invariant culture keeps the table's string comparisons and sorting independent of the
        ' user's regional settings.
        table18.Locale = System.Globalization.CultureInfo.InvariantCulture
        adapter.Fill(table18)

        Return table18
    End Function
    ''' <summary>
    ''' Calls the reset helpers for both shared value sets on close, so values left by this form are
    ''' not picked up by the next form that reads them.
    ''' </summary>
    Private Sub fmGdsStockItemTermHistory_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        InitSendValue()
        InitReciveValue()
    End Sub
    Public Sub fmSlipResultMech_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load


        ' Places the window over the lower part of the screen. With a 1000-pixel-high working
        ' area, Top is 600 and Height is 400, so the bottom edge reaches 1000; Left 15% plus Width
        ' 85% likewise fills the full width.
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height / 100 * 60
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width / 100 * 85
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height / 100 * 40
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width / 100 * 15
        GridStyleEnable(fGrid)
        ' Font name and size come from the registry, with "굴림" and 9 as the fallbacks.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        udResultYear.Value = Now.Year
        For i As Integer = 1 To 12
            cbResultMonth.Items.Add(i & "월")
        Next
        ' The month items are "1월" to "12월", so the index is the month minus one; March selects
        ' index 2.
        cbResultMonth.SelectedIndex = Now.Month - 1
        For i As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next
        cboResultType.SelectedIndex = 0

        ' A non-empty SendValue1 means another form opened this one with an item already chosen,
        ' so the controls are filled and the query runs without user input.
        If SendValue1 <> "" Then
            SetSendValue()
            btnResult_Click(sender, e)
        End If
        InitSendValue()
        ' If the box was not already checked, setting it fires chkSumPosTop_CheckedChanged, which
        ' reruns SubTotalCalc on any data already loaded above and moves the total row to the top.
        chkSumPosTop.Checked = True
        chkHighLightMinus현재고.Checked = True
        chkHighlight현재고.Checked = True

        fGrid.Focus()

    End Sub
    ''' <summary>
    ''' SendValue2 is used as the zero-based month index, not the month number. SendValue4 is
    ''' written to both the label and the text box so that btnResult_Click finds them equal and
    ''' skips the item search.
    ''' </summary>
    Public Sub SetSendValue()
        udResultYear.Value = SendValue1
        cbResultMonth.SelectedIndex = SendValue2
        txtGdsCode.Text = SendValue3
        lblGdsName.Text = SendValue4
        txtGdsName.Text = SendValue4
    End Sub
    ''' <summary>
    ''' lblGdsName holds the name of the last confirmed item. If the text box no longer matches it,
    ''' the user has typed something new, so the old code is dropped and the search dialog must
    ''' resolve a new one before querying.
    ''' </summary>
    Public Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click

        If Not lblGdsName.Text.Equals(txtGdsName.Text.Trim) Then
            txtGdsCode.Text = ""
            lblGdsName.Text = ""
            txtGdsName.Text = txtGdsName.Text.Trim
            If txtGdsName.Text.Trim = "" Then
                MessageBox.Show("검색할 자재코드 또는 품목명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtGdsName.Focus()
                Return
            End If

            InitReciveValue()
            InitSendValue()
            SendValue1 = txtGdsName.Text.Trim
            ' TopMost is turned off while the modal search dialog is open so that dialog can
            ' appear above this form; it is restored afterwards.
            Me.TopMost = False
            fmSlipFindGds.ShowDialog()
            InitSendValue()
            Me.TopMost = True

            ' An empty code back from the dialog means nothing was picked, and the query is
            ' abandoned.
            If ReciveValue1 = "" Then
                txtGdsName.Focus()
                Return
            End If
            txtGdsCode.Text = ReciveValue1
            lblGdsName.Text = ReciveValue2
            txtGdsName.Text = ReciveValue2
        End If

        ' Reached with an empty code only when the text box and label were both empty; nothing is
        ' queried in that case.
        If txtGdsCode.Text = "" Then
            Return
        End If


        '기존 데이터 삭제
        Try
            bindingSource1.Clear()
            bindingSource1.DataSource = Nothing
        Catch ex As Exception

        End Try


        Try
            fGrid.DataSource = Nothing

        Catch ex As Exception

        End Try

        ' Leaves only the header row, so no stale data or subtotal rows remain before the new
        ' binding.
        fGrid.Rows.Count = 1
        fGrid.AutoGenerateColumns = True

        ' Both date helpers get the first-of-month string built from the selected year and month.
        ' For example, year 2024 with index 1 gives "2024-02-01", because Format(2, "0#") yields
        ' "02". Their results become @시작일 and @종료일.
        bindingSource1.DataSource = GetData(DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01"), _
                                            DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01"), _
                                            txtGdsCode.Text)

        Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        fGrid.DataSource = bindingSource1

        ' The order matters: CheckVisible's zero tests read the total row, so SubTotalCalc must
        ' run first. Column widths are sized before columns are hidden.
        SetDecFormat()
        SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()
        ' Keeps the first three columns in view while scrolling horizontally.
        fGrid.Cols.Frozen = 3

        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
        fGrid.Focus()

    End Sub
    ''' <summary>
    ''' Centres all header captions and gives every column to the right of "자재코드" the "N0" format
    ''' (thousands separators, no decimals). If "자재코드" is absent, the lookup throws for each column,
    ''' and only the debug message runs.
    ''' </summary>
    Private Sub SetDecFormat()
        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            col.TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

            Try
                If col.Index > fGrid.Cols("자재코드").Index Then
                    col.Format = "N0"
                End If

            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Clears existing subtotal rows first, so repeated calls from sort, filter or checkbox events
    ''' do not stack totals. Level 0 with group column -1 produces one grand-total row labelled
    ''' "합계". It sums each column whose name contains any of the four substrings; InStr returns a
    ''' position, and a nonzero value counts as True.
    ''' </summary>
    Private Sub SubTotalCalc()
        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
        fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        End If

        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                If InStr(col.Name, "생산수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "매입수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "반품수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
            Try
                If InStr(col.Name, "매출수량", CompareMethod.Text) Then
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
        ' When the total sits on top, it is in row 1, and freezing that row keeps it visible while
        ' scrolling.
        If chkSumPosTop.Checked Then
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
        Try
            ' Running balances cannot be summed, so the total row gets "전재고" from the first data
            ' row and "잔량" from the last. With a header, 3 data rows and the total on top, Count
            ' is 5: the total is row 1, data is rows 2 to 4, and 잔량 comes from row 4. With the
            ' total below, data is rows 1 to 3, the total is row 4 and 잔량 comes from row 3.
            ' GridNumbering2 receives the row where data begins in each layout.
            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                GridNumbering2(fGrid, 2)
                fGrid.Item(1, "전재고") = fGrid.Item(2, "전재고")
                fGrid.Item(1, "잔량") = fGrid.Item(fGrid.Rows.Count - 1, "잔량")
            Else
                GridNumbering2(fGrid, 1)
                fGrid.Item(fGrid.Rows.Count - 1, "전재고") = fGrid.Item(1, "전재고")
                fGrid.Item(fGrid.Rows.Count - 1, "잔량") = fGrid.Item(fGrid.Rows.Count - 2, "잔량")
            End If
        Catch ex As Exception

        End Try
      
    End Sub
    ''' <summary>
    ''' Runs four independent passes over the columns in sequence, so a later pass can override an
    ''' earlier one for the same column; for example, "매출수량" matches "수량" in both the money-only
    ''' pass and the zero-quantity pass. The zero tests read the grand-total row, which is row 1
    ''' when the total is on top and the last row otherwise.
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
        If chkViewMoneyOnly.Checked Then
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "수량", CompareMethod.Text) Then
                        col.Visible = False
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

        If chkZeroSumDayExcept.Checked Then
            For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                Try
                    If InStr(col.Name, "매출액", CompareMethod.Text) Then
                        If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData Then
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
        ' Zero-quantity hiding applies only when quantities are shown at all; otherwise the
        ' money-only pass has already hidden every "수량" column.
        If chkViewMoneyOnly.Checked = False Then
            If chkZeroSumCountExcept.Checked Then
                For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
                    Try
                        If InStr(col.Name, "수량", CompareMethod.Text) Then
                            If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData Then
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
    ''' A sort reorders data rows, so the old subtotal row is rebuilt along with the copied 전재고 and
    ''' 잔량 values.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' A filter changes which rows count, so totals are rebuilt; any failure is ignored so
    ''' filtering itself still completes.
    ''' </summary>
    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try


            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the export permission first, then requires at least one row beyond the header before
    ''' asking for a folder.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click

        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtGdsName.Focus()
        Else
            Dim objfolder As New FolderBrowserDialog
            objfolder.ShowNewFolderButton = True

            Dim result As DialogResult = objfolder.ShowDialog()
            Dim strDefaultFName As String = ""
            strDefaultFName = "자재_" & udResultYear.Value.ToString & "년" & cbResultMonth.SelectedItem.ToString & "_수불추적(" & lblGdsName.Text.ToString & ")" & ".XLSX"

            If result = DialogResult.OK Then
                Try
                    ' "*" becomes "x", then every character invalid in file names becomes "_". An
                    ' item name "A/B" in March 2024 gives "자재_2024년3월_수불추적(A_B).XLSX".
                    Dim strSafeName As String = Replace(strDefaultFName.Trim, "*", "x")
                    For Each ch As Char In System.IO.Path.GetInvalidFileNameChars()
                        strSafeName = strSafeName.Replace(ch, "_"c)
                    Next
                    Dim saveName As String = objfolder.SelectedPath & "\" & strSafeName
                    saveName = Replace(saveName, "*", "x")
                    ' IncludeFixedCells keeps the header row, and VisibleOnly leaves out columns
                    ' hidden by CheckVisible, so the file matches what is on screen.
                    fGrid.SaveExcel(saveName, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.VisibleOnly)
                    MessageBox.Show(strDefaultFName & " 파일 저장성공..." & vbCrLf & vbCrLf & objfolder.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("파일저장실패 : " & ex.Message)
                Finally
                    objfolder = Nothing
                End Try
            End If
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub chkViewMoneyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles txtGdsName.GotFocus, udResultYear.GotFocus
        Try

            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles txtGdsName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub


    ''' <summary>
    ''' Enter is suppressed to avoid the beep and acts like Tab. In txtGdsName it first runs the
    ''' same search as btnResult_Click, but always, without comparing against the label, and moves
    ''' on only after a pick. SelectNextControl moves forward through tab stops, including nested
    ''' controls, and wraps at the end.
    ''' </summary>
    Private Sub txtGdsName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGdsName.KeyDown, udResultYear.KeyDown, cbResultMonth.KeyDown, chkSumPosTop.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If TypeOf sender Is TextBox Then
                    If CType(sender, TextBox).Name = "txtGdsName" Then
                        txtGdsCode.Text = ""
                        lblGdsName.Text = ""
                        txtGdsName.Text = txtGdsName.Text.Trim

                        If txtGdsName.Text.Trim = "" Then
                            MessageBox.Show("검색할 자재코 또는 품목명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtGdsName.Focus()
                            Return
                        End If

                        InitReciveValue()
                        InitSendValue()
                        SendValue1 = txtGdsName.Text.Trim
                        Me.TopMost = False
                        fmSlipFindGds.ShowDialog()
                        InitSendValue()
                        Me.TopMost = True

                        If ReciveValue1 = "" Then
                            txtGdsName.Focus()
                            Return
                        End If
                        txtGdsCode.Text = ReciveValue1
                        lblGdsName.Text = ReciveValue2
                        txtGdsName.Text = ReciveValue2

                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)


                    End If

                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                End If

        End Select

    End Sub

    Private Sub chkInVisibleType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckVisible()
    End Sub


    ''' <summary>
    ''' Styles only data cells, skipping fixed rows and columns and the total row, whose position
    ''' depends on SubtotalPosition. For "전재고" and "잔량", the positive style is set first and the
    ''' negative style overrides it when the value is at most 0; with both boxes checked, a value of
    ''' -5 gets the negative style. Errors such as a non-numeric cell leave the default style.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(sender As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row >= fGrid.Rows.Fixed AndAlso e.Col >= fGrid.Cols.Fixed Then
            Try

                If fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.AboveData Then
                    If e.Row = 1 Then
                        Exit Sub
                    End If
                Else
                    If e.Row = fGrid.Rows.Count - 1 Then
                        Exit Sub
                    End If
                End If

                If fGrid.Cols(e.Col).Name = "전재고" Then
                    If chkHighlight현재고.Checked = True Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                    End If
                    If chkHighLightMinus현재고.Checked Then
                        If fGrid.Item(e.Row, "전재고") <= 0 Then
                            e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                        End If
                    End If
                End If

                If fGrid.Cols(e.Col).Name = "잔량" Then
                    If chkHighlight현재고.Checked = True Then
                        e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.긍정_전경강조))
                    End If
                    If chkHighLightMinus현재고.Checked Then
                        If fGrid.Item(e.Row, "잔량") <= 0 Then
                            e.Style = fGrid.Styles(GridStyleSetName(GridStyleNames.부정_배경강조))
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Repainting makes OwnerDrawCell reapply styles with the new checkbox state; no data is
    ''' reloaded.
    ''' </summary>
    Private Sub chkHighlight현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighlight현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    Private Sub chkHighLightMinus현재고_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighLightMinus현재고.CheckedChanged
        fGrid.Refresh()
    End Sub

    ''' <summary>
    ''' Only the size comes from the up-down control; the font name is still read from the registry.
    ''' Columns are resized to fit the new text.
    ''' </summary>
    Private Sub udFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFontSize.ValueChanged
        Me.fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME,
                                               "REPORT_GRID_FONTNAME", "굴림"), Convert.ToSingle(udFontSize.Value))
        Me.fGrid.Refresh()
        fGrid.AutoSizeCols()
    End Sub

    ''' <summary>
    ''' Focus is set again once the form is visible, since focus requests during Load may not stick.
    ''' </summary>
    Private Sub fmGdsStockItemTermHistory_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        fGrid.Focus()
    End Sub
End Class
