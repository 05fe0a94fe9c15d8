' Shows one client's purchase lines for a chosen month in a C1FlexGrid, filled through a table
' adapter, with sum totals and Excel export. Load sizes the form and fills the year, month and
' type pickers. If a caller left a client in SendValue1, Load shows that client and runs the query
' at once. Otherwise pressing Enter in the client box opens a lookup dialog, and the two forms
' trade values through the shared SendValue and ReciveValue variables. After each query, and after
' any sort, filter or total-position change, the totals are rebuilt.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid

Public Class fmSlipClientNorraviaMonthList

    Private Sub fmSlipResultNorravia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Top
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height / 100 * 20
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height / 100 * 80

        ' Right
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width / 100 * 65
        ' Width 65% and left 35% align the form to the right edge; a width of 1920 gives width
        ' 1248 and left 672.
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width / 100 * 35

        ' The font name and size come from the registry, falling back to the given defaults.
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        udResultYear.Value = Now.Year

        Dim i As Integer

        For i = 1 To 12
            ' Item text is "1월" to "12월" in order, so SelectedIndex + 1 is always the month
            ' number.
            cbResultMonth.Items.Add(CStr(i) & "월")
        Next

        ' January maps to index 0.
        cbResultMonth.SelectedIndex = Now.Month - 1

        For i = 0 To ReportResultBaseKeyArray.Count - 1
            cboResultType.Items.Add(ReportResultBaseKeyArray(i))
        Next

        ' Selecting index 0 needs at least one key in ReportResultBaseKeyArray, or the assignment
        ' throws.
        cboResultType.SelectedIndex = 0

        업체월간매입리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체월간매입리스트TableAdapter.ClearBeforeFill = True

        ' The query runs here only when a caller passed a client. The send values are then cleared
        ' so the next open of a form does not reuse them.
        If SendValue1 <> "" Then
            lblClientCode.Text = SendValue1
            lblClientName.Text = SendValue2
            txtClientName.Text = SendValue2
            Call btnResult_Click(sender, e)
            Call InitSendValue()
        End If
    End Sub

    Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        Dim DateFirst As String, DateLast As String

        ' With no client chosen, the button does nothing.
        If lblClientCode.Text = "" Then Exit Sub

        Cursor = Cursors.WaitCursor

        ' The Finally block turns these controls back on even when Fill throws; there is no Catch,
        ' so the exception still reaches the caller.
        GroupBox1.Enabled = False
        btnSaveXls.Enabled = False

        Try

        ' This builds a "yyyy-MM-01" string: year 2024 with index 2 gives "2024-03-01", because
        ' "0#" pads the month to two digits. Both bounds come from this same string.
        DateFirst = DateFirstDayOfString(CStr(udResultYear.Value) & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")
        ' 입력된 날짜의 마지막달 구함
        DateLast = DateLastDayOfString(CStr(udResultYear.Value) & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#") & "-" & "01")

        ' ClearBeforeFill was set at load, so each query replaces the previous rows instead of
        ' appending to them.
        Me.업체월간매입리스트TableAdapter.Fill(Me.LightERPDataSet.업체월간매입리스트, CDate(DateFirst), CDate(DateLast), lblClientCode.Text.Trim)

        ' Formats are set first, then totals, then sizing, so the column widths fit the formatted
        ' numbers and the total row.
        SetDecFormat()

        SubTotalCalc()

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        CheckVisible()

        ' The first four columns stay in view when scrolling sideways.
        fGrid.Cols.Frozen = 4

        Finally
        Cursor = Cursors.Default
        GroupBox1.Enabled = True
        btnSaveXls.Enabled = True
        End Try
    End Sub

    Private Sub SetDecFormat()
        Dim flexColName As String, strFormat As String

        ' Names are matched with text comparison. A column whose name contains any of the three
        ' words gets N0, which shows whole numbers with thousands separators.
        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                ' 숫자형 칼럼 포맷 변경
                ' 문자열에 "수량" 이 포함되어 있으면...
                If InStr(col.Name, "수량", CompareMethod.Text) <> 0 Then col.Format = "N0"

                If InStr(col.Name, "단가", CompareMethod.Text) <> 0 Or InStr(col.Name, "소계", CompareMethod.Text) <> 0 Then col.Format = "N0"
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    Private Sub SubTotalCalc()
        Dim flexColName As String, strFormat As String

        ' This checkbox picks whether the total row sits above or below the data.
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Old total rows are removed first; without this, each rebuild after a sort, filter or
        ' toggle would stack extra total rows.
        fGrid.Subtotal(AggregateEnum.Clear)


        For Each col As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                If InStr(col.Name, "소계", CompareMethod.Text) <> 0 Then
                    ' With level 0 and a group column of -1, the sum covers the whole grid rather
                    ' than groups, under the caption "합계".
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try

        Next

        If chkSumPosTop.Checked = True Then
            ' When the total is on top, freezing one row keeps it visible while scrolling.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    Private Sub CheckVisible()
        Dim flexColName As String
    End Sub

    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        ' Sorting moves the total rows with the data, so the totals are rebuilt.
        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            ' Errors from rebuilding after a filter are ignored.
            SubTotalCalc()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveXls.Click
        Dim resultMessage As MsgBoxResult
        Dim iCnt As Integer
        Dim fileName As String, pathName As String

        ' The permission check comes before all other checks.
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If lblClientCode.Text = "" Then
            resultMessage = MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        ' Rows.Count includes the header row, so a count of 1 or less means no data.
        If fGrid.Rows.Count <= 1 Then
            resultMessage = MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        Dim dlg As FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()

        ' 하위폴더생성버튼 True
        dlg.ShowNewFolderButton = True

        ' 폴더선택용 Dialog Open
        Dim retValue As DialogResult = dlg.ShowDialog()

        ' 폴더와 파일명 조합
        fileName = "거래처(" & lblClientName.Text & ")의_" & udResultYear.Value.ToString() & "년" & cbResultMonth.SelectedItem & "간_일매입리스트.XLSX"

        ' The file name is built before this check, but a file is written only when the dialog
        ' returns OK. For client "ABC", 2024 and "3월", the name is
        ' "거래처(ABC)의_2024년3월간_일매입리스트.XLSX".
        If retValue = Windows.Forms.DialogResult.OK Then

            Try
                ' IncludeFixedCells keeps the header row, and VisibleOnly leaves out filtered or
                ' hidden rows and columns.
                fGrid.SaveExcel(dlg.SelectedPath & "\" & fileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                resultMessage = MessageBox.Show(fileName & " 파일 저장성공..." & vbCrLf & vbCrLf & dlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlg = Nothing
            End Try
        End If

    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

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

    ''' <summary>
    ''' One handler serves both the client box and the year box; any error from the color helper is
    ''' ignored.
    ''' </summary>
    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            Call txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        Call txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter never reaches the control. In the client box it starts a lookup; in the other listed
    ''' controls it moves focus forward.
    ''' </summary>
    Private Sub txtClientName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtClientName.KeyDown, chkViewMoneyOnly.KeyDown, chkSumPosTop.KeyDown, cbResultMonth.KeyDown, udResultYear.KeyDown
        Select Case e.KeyCode
            ' Textbox에 Enter key를 눌렀을 경우...
            Case Keys.Enter

                ' Enter Key 동작 무시
                e.SuppressKeyPress = True

                ' 컨트롤에서 엔터키를 누른경우,
                If TypeOf sender Is TextBox Then
                    With CType(sender, TextBox)
                        ' 이 화면단의 텍스트 박스는...
                        If .Name = "txtClientName" Then
                            ' The old selection is cleared first, so an empty or cancelled lookup
                            ' leaves no code, and the query button then does nothing.
                            lblClientCode.Text = ""
                            lblClientName.Text = ""

                            txtClientName.Text = txtClientName.Text.Trim()

                            If txtClientName.Text.Trim = "" Then
                                MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                txtClientName.Focus()
                                Exit Sub
                            End If

                            ' Both value sets are reset before SendValue1 carries the search text.
                            ' An empty ReciveValue1 after the dialog closes means nothing was
                            ' chosen.
                            Call InitReciveValue()
                            Call InitSendValue()

                            SendValue1 = txtClientName.Text.Trim
                            fmSlipFindAllClientNorravia.ShowDialog()

                            If ReciveValue1 = "" Then
                                txtClientName.Focus()
                            Else
                                lblClientCode.Text = ReciveValue1
                                lblClientName.Text = ReciveValue2
                                txtClientName.Text = ReciveValue2
                                ' Once a client is chosen, focus moves on to the next control.
                                SelectNextControl(ActiveControl, True, True, True, True)
                            End If
                        End If
                    End With
                Else
                    SelectNextControl(ActiveControl, True, True, True, True)
                End If
                Exit Sub
        End Select
    End Sub
End Class
