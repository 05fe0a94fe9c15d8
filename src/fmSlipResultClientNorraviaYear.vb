' Loads the 업체별년간월별매입집계표 data for the year in udResultYear into fGrid, adds grand-total rows, and
' exports the grid to an Excel file. Load configures the grid and adapter, and btnResult fills the
' dataset. SubTotalCalc rebuilds the totals after each query, sort, filter or change to
' chkSumPosTop.
Option Compare Text
Imports System.Xml.XPath
Imports System.Data.SqlClient
Imports C1.Win.C1Report
Imports C1.Win.C1FlexGrid
Public Class fmSlipResultClientNorraviaYear

    Private Sub fmSlipResultMech_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The font name and size come from the registry, falling back to 굴림 and 9 when they are
        ' not set.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9), Single))
        udResultYear.Value = Now.Year
        fGrid.Cols.Frozen = 4
        업체별년간월별매입집계표TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체별년간월별매입집계표TableAdapter.ClearBeforeFill = True

    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        Try
            업체별년간월별매입집계표TableAdapter.Fill(LightERPDataSet.업체별년간월별매입집계표, udResultYear.Value.ToString)
        Catch ex As Exception
            MessageBox.Show("조회 실패 : " & ex.Message)
            ' A failed query skips the resizing and the subtotal rebuild.
            Exit Sub
        End Try
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        SubTotalCalc()
    End Sub

    Private Sub SubTotalCalc()
        If chkSumPosTop.Checked Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If

        ' Existing subtotal rows are cleared first, so repeated calls do not stack duplicate total
        ' rows.
        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
        For Each clm As C1.Win.C1FlexGrid.Column In fGrid.Cols
            Try
                If InStr(clm.Name, "구매액") <> 0 Then
                    ' Level 0 with groupOn -1 yields one grand-total row captioned 합계, summing
                    ' this column.
                    fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, clm.Index, "합계")
                End If
            Catch ex As Exception
                ' A failing column is only logged, and the loop goes on to the remaining columns.
                Debug.Print("집계 오류")
            End Try

        Next
        If chkSumPosTop.Checked Then
            ' With totals placed above the data, freezing one row keeps the total row in view
            ' while scrolling.
            fGrid.Rows.Frozen = 1
        Else
            fGrid.Rows.Frozen = 0
        End If
    End Sub

#Region " GRID EVENT "
    ''' <summary>
    ''' Sorting moves rows, so the totals are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        '재집계
        SubTotalCalc()
    End Sub


    Private Sub fGrid_AfterFilter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterFilter
        '재집계
        Try
            ' Any error from the rebuild is swallowed here.
            SubTotalCalc()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click


        '권한에 따른 내보내기 기능 Enable
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim ofd As New FolderBrowserDialog
            ofd.ShowNewFolderButton = True
            Dim result As DialogResult = ofd.ShowDialog()
            ' For example, the year 2024 gives 업체별_2024년간_월별매입집계표.XLSX.
            Dim Title As String = "업체별_" & udResultYear.Value.ToString & "년간_월별매입집계표.XLSX"

            If result = Windows.Forms.DialogResult.OK Then
                Try
                    ' The fixed header cells are written, and hidden rows and columns are left
                    ' out.
                    fGrid.SaveExcel(ofd.SelectedPath & "\" & Title.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                    MessageBox.Show(Title & " 파일 저장성공..." & vbNewLine & vbNewLine & ofd.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("파일저장실패 : " & ex.Message)
                Finally
                    ofd = Nothing
                End Try
            End If
        End If
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose() '폼닫기
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' 권한에 따른 인쇄메뉴 Enable
        If UserPermission.P_REPORTPRINT = False Then
            ' When the permission is granted, nothing happens.
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

        End If
    End Sub

    Private Sub chkSumPosTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSumPosTop.CheckedChanged
        ' Rebuilding the totals moves them to the newly chosen position.
        SubTotalCalc()
    End Sub

End Class
