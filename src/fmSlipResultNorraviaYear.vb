' Shows one year's item-by-month purchase summary in a C1FlexGrid and exports it to Excel. Load
' prepares the grid and the table adapter. The result button fills the dataset for the chosen
' year, and SubTotalCalc then rebuilds a grand-total row. Totals are rebuilt after every fill,
' sort, filter and position toggle, because each of these changes the grid's rows. Text comparison
' here makes the InStr column-name match case-insensitive.
Option Compare Text

Imports C1.Win.C1FlexGrid

Public Class fmSlipResultNorraviaYear

    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"),
                                 Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))
        udResultYear.Value = Now.Year
        ' Two leading columns stay in view while the month columns scroll horizontally.
        fGrid.Cols.Frozen = 2
        '테이블 어뎁터 선언문
        품목별년간월별매입집계표TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        품목별년간월별매입집계표TableAdapter.ClearBeforeFill = True
    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        ' The year is passed as text, so 2024 becomes "2024". ClearBeforeFill, set at load,
        ' replaces the earlier rows instead of appending to them.
        Me.품목별년간월별매입집계표TableAdapter.Fill(Me.LightERPDataSet.품목별년간월별매입집계표, udResultYear.Value.ToString())
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        SubTotalCalc()
    End Sub

    Private Sub SubTotalCalc()
        Dim ACol As Column
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Old subtotal rows are removed first so that repeated calls don't stack duplicate totals.
        fGrid.Subtotal(AggregateEnum.Clear)
        For Each ACol In fGrid.Cols
            Try
                ' Only columns whose name contains 구매액 get a total. If one column fails, the error
                ' is printed and the loop goes on to the next column.
                If InStr(ACol.Name, "구매액") <> 0 Then
                    ' Level 0 with group column -1 adds a single grand-total row, captioned 합계,
                    ' that sums this column over all data rows.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, ACol.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked Then
            ' When totals sit above the data, freezing one row keeps the total row visible while
            ' scrolling.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the totals are rebuilt in their new position.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If Not UserPermission.P_EXPORT Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dlgFolder As New FolderBrowserDialog
        Dim resultShowDlg As DialogResult
        Dim resultFileName As String

        With dlgFolder
            .ShowNewFolderButton = True
        End With

        resultShowDlg = dlgFolder.ShowDialog
        ' The file name includes the chosen year.
        resultFileName = "품목별_" & udResultYear.Value.ToString & "년간_월별매입집계표.XLSX"

        If resultShowDlg = DialogResult.OK Then
            Try
                ' Only visible cells are written, so rows hidden by a filter are left out. Fixed
                ' cells are included so the header row is kept.
                fGrid.SaveExcel(dlgFolder.SelectedPath & "\" & resultFileName.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(resultFileName & " 파일 저장성공..." & vbNewLine & vbNewLine & dlgFolder.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlgFolder.Dispose()
                dlgFolder = Nothing
            End Try
        Else
            dlgFolder.Dispose()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Not UserPermission.P_REPORTPRINT Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
End Class
