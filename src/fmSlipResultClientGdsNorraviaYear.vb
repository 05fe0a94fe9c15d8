' Loads a supplier's item-by-item, month-by-month purchase summary for one year into a FlexGrid,
' adds grand totals, and exports the grid to Excel. The user presses Enter in the client box to
' open a search dialog, and the chosen code and name land in two labels. The shared SendValue1,
' ReciveValue1 and ReciveValue2 values carry data to and from that dialog. btnResult fills the
' table adapter with the year and that code. SubTotalCalc rebuilds totals after each fill, sort,
' filter or change of total position.
Imports C1.Win.C1ReportLib
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class fmSlipResultClientGdsNorraviaYear

    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The last argument of each registry read is passed as its default value.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), _
                              Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        udResultYear.Value = Now.Year

        ' Keeps the first four columns in view while scrolling sideways.
        fGrid.Cols.Frozen = 4
        업체별품목별연간월별매입집계표TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체별품목별연간월별매입집계표TableAdapter.ClearBeforeFill = True
    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        txtClientName.Text = txtClientName.Text.Trim
        ' Emptying the box also clears the selected code, so the query then runs with an empty
        ' client code.
        If txtClientName.Text = "" Then
            lblClientCode.Text = ""
            lblClientName.Text = ""
        End If

        업체별품목별연간월별매입집계표TableAdapter.Fill(Me.LightERPDataSet.업체별품목별연간월별매입집계표, udResultYear.Value.ToString, lblClientCode.Text)

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        ' Fill rebinds the rows, so totals must be rebuilt afterwards.
        SubTotalCalc()

    End Sub

    Private Sub SubTotalCalc()
        '집계
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If


        ' Removes existing total rows first; otherwise each call would stack another set.
        fGrid.Subtotal(AggregateEnum.Clear)

        For Each col As Column In fGrid.Cols
            Try
                ' Matches any column whose name contains "구매액", ignoring case; InStr returns a
                ' position, and any nonzero position counts as True.
                If InStr(col.Name, "구매액", CompareMethod.Text) Then
                    ' Level 0 with groupOn -1 yields one grand-total row per summed column,
                    ' captioned "합계".
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, col.Index, "합계")
                End If
            Catch
                ' A failure on one column is only printed, and the loop goes on to the next
                ' column.
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked Then
            ' With the total on top, freezing one row keeps it pinned under the header.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Sorting moves the total rows, so they are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As System.Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As System.Object, e As System.EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch

        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A selected supplier is required because its name goes into the file name.
        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If

        ' The count includes the header row, so 1 means no data.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtClientName.Focus()
            Exit Sub
        End If
        Dim dlgSaveFile As New FolderBrowserDialog
        Dim f As String

        dlgSaveFile.ShowNewFolderButton = True

        Dim nResult As DialogResult = dlgSaveFile.ShowDialog
        ' For example, client ABC and year 2024 give "매입거래처(ABC)의_품목별_2024년간_월별매입집계표.XLSX".
        f = "매입거래처(" & lblClientName.Text & ")의_품목별_" & udResultYear.Value.ToString & "년간_월별매입집계표.XLSX"

        If nResult = DialogResult.OK Then
            Try
                ' Headers are written, and hidden or filtered rows and columns are left out.
                fGrid.SaveExcel(dlgSaveFile.SelectedPath & "\" & f.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(f & " 파일 저장성공..." & ControlChars.NewLine & ControlChars.NewLine & dlgSaveFile.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlgSaveFile.Dispose()
                dlgSaveFile = Nothing
            End Try
        Else
            dlgSaveFile.Dispose()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shared by the client box and the year control.
    ''' </summary>
    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles txtClientName.GotFocus, udResultYear.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch
        End Try
    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles txtClientName.LostFocus, udResultYear.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    Private Sub txtClientName_KeyDown(sender As Object, e As KeyEventArgs) Handles chkSumPosTop.KeyDown, txtClientName.KeyDown, udResultYear.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Stops Enter from reaching the control's default handling.
                e.SuppressKeyPress = True
                If TypeOf (sender) Is TextBox Then

                    If DirectCast(sender, TextBox).Name = "txtClientName" Then
                        ' Cleared first, so a cancelled search leaves no stale code behind.
                        lblClientCode.Text = ""
                        lblClientName.Text = ""
                        txtClientName.Text = txtClientName.Text.Trim

                        If txtClientName.Text.Trim = "" Then
                            MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtClientName.Focus()
                            Exit Sub
                        End If

                        ' Resets the shared values so a result from an earlier dialog is not
                        ' reused.
                        InitReciveValue()
                        InitSendValue()

                        SendValue1 = txtClientName.Text.Trim

                        ' Modal; this form reads ReciveValue1 as the code and ReciveValue2 as the
                        ' name.
                        fmSlipFindAllClientNorravia.ShowDialog()
                        ' An empty code is taken to mean that nothing was picked.
                        If ReciveValue1 = "" Then
                            txtClientName.Focus()
                            Exit Sub
                        End If

                        lblClientCode.Text = ReciveValue1
                        lblClientName.Text = ReciveValue2
                        txtClientName.Text = ReciveValue2

                        SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    ' Other controls just move focus on Enter.
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If

        End Select
    End Sub

End Class
