' Shows one client's sales for a chosen year and month in a C1FlexGrid, adds a grand-total row
' over the amount columns, and can export the grid to an Excel file. The client comes either from
' shared SendValue1/SendValue2 set by the opening form, which loads data at once, or from the
' modal fmSlipFindAllClientMech lookup, which hands back ReciveValue1/ReciveValue2. lblClientCode
' holds the selected code and gates both the query and the export. After any data load, sort,
' filter or total-position change, SubTotalCalc rebuilds the totals.
Imports C1.Win.C1FlexGrid

Public Class fmSlipClientMechMonthList

    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form in the lower-right part of the working area at 65% width and 80% height;
        ' for a 1920x1000 area that gives Left 672, Top 200, Width 1248, Height 800.
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height / 100 * 20
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height / 100 * 80
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width / 100 * 65
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width / 100 * 35

        ' Font name and size come from Reg_Get_Value, with a default passed for each.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", "9"))

        udResultYear.Value = Now.Year
        For loopCount As Integer = 1 To 12
            cbResultMonth.Items.Add(loopCount & "월")
        Next

        ' Item index 0 holds month 1, so March (Month 3) selects index 2, which is "3월".
        cbResultMonth.SelectedIndex = Now.Month - 1

        For loopCount As Integer = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(loopCount))
        Next
        cboResultType.SelectedIndex = 0

        업체월간매출리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체월간매출리스트TableAdapter.ClearBeforeFill = True
        ' When another form passed a client code, the labels are filled and the query runs before
        ' InitSendValue is called.
        If SendValue1 <> "" Then
            lblClientCode.Text = SendValue1
            lblClientName.Text = SendValue2
            txtClientName.Text = SendValue2
            Call btnResult_Click(sender, e)
            Call InitSendValue()
        End If

    End Sub

    Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        ' With no client selected, the query is skipped without a message.
        If lblClientCode.Text = "" Then
            Exit Sub
        End If

        ' The inputs stay disabled while the query runs; Finally re-enables them even if Fill
        ' throws, though the exception still propagates.
        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        Try
        ' Builds a date string from the year and the zero-padded month, e.g. 2024 and index 2 give
        ' "2024-03-01". The first- and last-day strings bound the range passed to Fill with the
        ' trimmed client code.
        Dim ReturnValue As String = DateFirstDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")
        Dim ReturnValue2 As String = DateLastDayOfString(udResultYear.Value & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-01")

        업체월간매출리스트TableAdapter.Fill(Me.LightERPDataSet.업체월간매출리스트, ReturnValue, ReturnValue2, lblClientCode.Text.Trim)

        ' Formatting and totals are applied before AutoSizeCols so the widths fit the formatted
        ' and total cells.
        Call SetDecFormat()
        Call SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        Call CheckVisible()

        ' Keeps the first four columns in view while scrolling horizontally.
        fGrid.Cols.Frozen = 4

        Finally
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
        End Try

    End Sub

    Private Sub SetDecFormat()
        '숫자는 정수까지만 보이게 한다.
        For Each ColumnData As Column In fGrid.Cols
            Try
                ' Any column whose name contains one of the three substrings, compared with
                ' CompareMethod.Text, is formatted with N0, e.g. 1234567.4 shows as "1,234,567".
                If InStr(ColumnData.Name, "수량", CompareMethod.Text) <> 0 Or _
                   InStr(ColumnData.Name, "단가", CompareMethod.Text) <> 0 Or _
                   InStr(ColumnData.Name, "소계", CompareMethod.Text) <> 0 Then
                    ColumnData.Format = "N0" '콤마로 3자리마다 구분한다
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try

        Next
    End Sub

    Private Sub SubTotalCalc()
        '소계계산
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Removes existing total rows first; otherwise each repeated call would add another set.
        fGrid.Subtotal(AggregateEnum.Clear)

        For Each ColumnData As Column In fGrid.Cols
            Try
                ' Each column whose name contains "소계" is summed at level 0 with group column -1,
                ' giving one grand-total row captioned "합계" over all data rows.
                If InStr(ColumnData.Name, "소계", CompareMethod.Text) <> 0 Then
                    '소계계산 지정
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, ColumnData.Index, "합계")

                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        ' When the total is placed above the data it becomes the first scrollable row, so freezing
        ' one row keeps it visible.
        If chkSumPosTop.Checked = True Then
            '합계를 첫번째 행으로 설정(상단일경우)
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    Private Sub CheckVisible()
    End Sub

    ''' <summary>
    ''' Sorting moves rows around, so the totals are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Filtering changes which rows are visible, so the totals are rebuilt; any error is ignored.
    ''' </summary>
    Private Sub fGrid_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' Checks run in order: export permission, then a selected client, then data in the grid.
        If Not UserPermission.P_EXPORT Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If

        ' A count of 1 or less means only the header row is present.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If

        Dim fDialog As New FolderBrowserDialog
        fDialog.ShowNewFolderButton = True

        Dim openResult As DialogResult = fDialog.ShowDialog
        ' For client "ABC", 2024 and "3월", the name is "거래처(ABC)의_2024년3월간_일매출리스트.XLSX". Nothing
        ' is saved if the dialog is cancelled.
        Dim saveFileString As String = "거래처(" & lblClientName.Text & ")의_" & udResultYear.Value.ToString & "년" & cbResultMonth.SelectedItem & "간_일매출리스트.XLSX"

        If openResult = Windows.Forms.DialogResult.OK Then
            Try
                ' The export includes the header cells and leaves out hidden rows and columns.
                fGrid.SaveExcel(fDialog.SelectedPath & "\" & saveFileString.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(saveFileString & " 파일 저장성공..." & vbCrLf & vbCrLf & fDialog.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fDialog = Nothing
            End Try

        End If
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form also closes it.
        Me.Dispose()
    End Sub

    Private Sub chkViewMoneyOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkViewMoneyOnly.CheckedChanged
        CheckVisible()
    End Sub

    ''' <summary>
    ''' Switching the total position rebuilds the totals at the new place.
    ''' </summary>
    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    Private Sub chkZeroSumDayExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumDayExcept.CheckedChanged
        CheckVisible()
    End Sub

    Private Sub chkZeroSumCountExcept_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroSumCountExcept.CheckedChanged
        CheckVisible()
    End Sub


    Private Sub txtClientName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            Call txtBoxGotFocusColor(sender, e)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtClientName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter is turned into moving to the next control; SuppressKeyPress keeps the key from
    ''' reaching the control.
    ''' </summary>
    Private Sub txtClientName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles udResultYear.KeyDown, cbResultMonth.KeyDown, txtClientName.KeyDown, chkSumPosTop.KeyDown, chkViewMoneyOnly.KeyDown
        '<Enter> 키 입력을 <Tab>으로 대체
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True

                If TypeOf (sender) Is TextBox Then
                    With CType(sender, TextBox)
                        If .Name = "txtClientName" Then
                            ' The client labels are cleared before the lookup, so a cancelled
                            ' search leaves no client and btnResult does nothing until one is
                            ' chosen.
                            lblClientCode.Text = ""
                            lblClientName.Text = ""
                            txtClientName.Text = txtClientName.Text.Trim
                            If txtClientName.Text.Trim = "" Then
                                MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                txtClientName.Focus()
                                Exit Sub
                            Else
                                Call InitReciveValue()
                                Call InitSendValue()

                                ' The search text is passed to the lookup form through SendValue1;
                                ' the chosen code and name come back in ReciveValue1 and
                                ' ReciveValue2.
                                SendValue1 = txtClientName.Text.Trim

                                fmSlipFindAllClientMech.ShowDialog()
                                ' An empty ReciveValue1 is treated as no client chosen.
                                If ReciveValue1 = "" Then
                                    txtClientName.Focus()
                                    Exit Sub
                                Else
                                    lblClientCode.Text = ReciveValue1
                                    lblClientName.Text = ReciveValue2
                                    txtClientName.Text = ReciveValue2
                                    ' Choosing a client does not run the query; it only moves
                                    ' focus to the next control.
                                    Me.SelectNextControl(ActiveControl, True, True, True, True)
                                End If
                            End If
                        End If
                    End With
                Else
                    Me.SelectNextControl(ActiveControl, True, True, True, True)
                End If
        End Select
    End Sub
End Class
