' Shows a per-client summary of monthly sales for one year, chosen in an up-down control, in a
' grid. The result button fills the dataset table for that year, resizes the columns, then calls
' SubTotalCalc. SubTotalCalc clears the grid's subtotals and adds sum totals again. It runs after
' each load, sort and filter, and whenever the subtotal-position checkbox changes, so the totals
' match the rows on screen. Export and print first check the user's permissions.
Option Compare Text

Imports C1.Win.C1FlexGrid

Public Class fmSlipResultClientMechYear

    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Font name and size come from registry settings, with defaults used when unset; the size
        ' text goes through CSng, so it must parse as a number.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", "9")))
        udResultYear.Value = Now.Year

        ' Keeps the first six columns in view during horizontal scrolling.
        fGrid.Cols.Frozen = 6

        업체별년간월별매출집계표TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체별년간월별매출집계표TableAdapter.ClearBeforeFill = True
    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        Try
            업체별년간월별매출집계표TableAdapter.Fill(LightERPDataSet.업체별년간월별매출집계표, udResultYear.Value.ToString())
        Catch ex As Exception
            Debug.Print(ex.Message)
            MessageBox.Show("조회 실패 : " + ex.Message, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()

        Call SubTotalCalc()
    End Sub

    Private Sub SubTotalCalc()
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Clears old subtotal rows first, so repeated calls don't stack duplicate totals.
        fGrid.Subtotal(AggregateEnum.Clear)

        For Each c As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                ' Only columns whose name contains the sales-amount text are summed.
                If InStr(c.Name, "판매액") Then
                    ' Level 0 with group column -1 gives one grand-total row per call for this
                    ' column.
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, c.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked = True Then
            ' With totals above the data, freezing one row keeps that total row visible while
            ' scrolling.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        Call SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            Call SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim fDialog As New FolderBrowserDialog

        fDialog.ShowNewFolderButton = True
        Dim dResult As DialogResult = fDialog.ShowDialog

        Dim sSaveFileName As String = "업체별_" + udResultYear.Value.ToString() + "년간_월별매출집계표.XLSX"

        If dResult = Windows.Forms.DialogResult.OK Then
            Try
                ' VisualOnly and IncludeFixedCells save the grid as displayed, with headers and
                ' subtotal rows.
                fGrid.SaveExcel(fDialog.SelectedPath + "\" + sSaveFileName.Trim(), FileFlags.IncludeFixedCells Or FileFlags.VisualOnly)
                MessageBox.Show(sSaveFileName + " 파일 저장성공..." + vbCrLf + vbCrLf + fDialog.SelectedPath + "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " + ex.Message)
            Finally
                fDialog.Dispose()
                fDialog = Nothing
            End Try
        Else
            fDialog.Dispose()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

    End Sub

    Private Sub chkSumPosTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSumPosTop.CheckedChanged
        Call SubTotalCalc()
    End Sub
End Class
