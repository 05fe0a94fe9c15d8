' Loads one client's sales summary for a chosen year, broken down by item and by month, into a
' FlexGrid and adds sum rows for the sales-amount columns. A client is picked by pressing Enter in
' the name box, which opens a search dialog. The code and name pass to and from that dialog
' through the shared SendValue1, ReciveValue1 and ReciveValue2 values. The picked code, held in
' lblClientCode, is what the query uses. Subtotals are rebuilt after every load, sort, filter and
' change of their position.
Option Explicit On
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms

Public Class fmSlipResultClientGdsMechYear

    Private Sub fmSlipResultMech_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Font name and size come from the registry, with defaults when no value is stored; the
        ' size string is converted with CSng, so it must be numeric.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9))))
        udResultYear.Value = Now.Year


        With fGrid
            ' The first four columns stay in view while the monthly columns scroll sideways.
            .Cols.Frozen = 4
        End With


        업체별품목별연간월별매출집계표TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        업체별품목별연간월별매출집계표TableAdapter.ClearBeforeFill = True

    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        txtClientName.Text = txtClientName.Text.Trim
        ' An empty name box also clears the selected client, so Fill then gets an empty client
        ' code instead of an old selection.
        If txtClientName.Text = "" Then
            lblClientCode.Text = ""
            lblClientName.Text = ""
        End If

        업체별품목별연간월별매출집계표TableAdapter.Fill(LightERPDataSet.업체별품목별연간월별매출집계표, udResultYear.Value.ToString, lblClientCode.Text)

        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
        ' Fill replaces the rows, so any subtotal rows are gone and must be added again.
        SubTotalCalc()
    End Sub

    Private Sub SubTotalCalc()
        ' Old subtotal rows are removed first so that repeated calls don't stack totals.
        fGrid.Subtotal(AggregateEnum.Clear)
        If chkSumPosTop.Checked = True Then
            fGrid.SubtotalPosition = SubtotalPositionEnum.AboveData
        Else
            fGrid.SubtotalPosition = SubtotalPositionEnum.BelowData
        End If
        For Each dataCol As Column In fGrid.Cols
            Try
                ' InStr returns 0 when the text is absent. Each column whose name contains the
                ' sales-amount text gets a sum at level 0 with group column -1, giving one
                ' grand-total row captioned with the total label.
                If InStr(dataCol.Name, "판매액", CompareMethod.Text) <> 0 Then
                    fGrid.Subtotal(AggregateEnum.Sum, 0, -1, dataCol.Index, "합계")
                End If
            Catch ex As Exception
                Debug.Print("집계 오류")
            End Try
        Next

        If chkSumPosTop.Checked = True Then
            ' With totals above the data, freezing one row keeps the grand total in view while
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
    ''' Sorting moves the total row along with the data, so the totals are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(sender As Object, e As SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    Private Sub fGrid_AfterFilter(sender As Object, e As EventArgs) Handles fGrid.AfterFilter
        Try
            SubTotalCalc()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnSaveXls.Click
        '권한설정
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If lblClientCode.Text = "" Then
            MessageBox.Show("거래처를 선택하세요.", "업체선택", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        ' Counting the one header row, a count of 1 or less means the grid has no data rows.
        If fGrid.Rows.Count <= 1 Then
            MessageBox.Show("검색 결과가 없습니다.", "조회결과 없음", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtClientName.Focus()
            Exit Sub
        End If

        Dim fDig As New FolderBrowserDialog
        fDig.ShowNewFolderButton = True
        Dim fDigRtn As DialogResult = fDig.ShowDialog()
        ' For example, a client named A and the year 2023 give a name containing "(A)" and "2023"
        ' with an .XLSX extension.
        Dim str_FileNm As String = "매출거래처(" & lblClientName.Text & ")의_품목별_" + udResultYear.Value.ToString + "년간_월별매출집계표.XLSX"

        If fDigRtn = Windows.Forms.DialogResult.OK Then
            Try
                ' IncludeFixedCells keeps the column headers; VisibleOnly leaves out rows hidden
                ' by a filter.
                fGrid.SaveExcel(fDig.SelectedPath & "\" & str_FileNm.Trim, FileFlags.IncludeFixedCells Or FileFlags.VisibleOnly)
                MessageBox.Show(str_FileNm & " 파일 저장성공..." & vbNewLine & vbNewLine & fDig.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                fDig = Nothing
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        '권한설정
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("보고서 인쇄 권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


    End Sub

    Private Sub txtClientName_GotFocus(sender As Object, e As EventArgs) Handles udResultYear.GotFocus, txtClientName.GotFocus
        Try
            txtBoxGotFocusColor(sender, e)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtClientName_LostFocus(sender As Object, e As EventArgs) Handles udResultYear.LostFocus, txtClientName.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    Private Sub txtClientName_KeyDown(sender As Object, e As KeyEventArgs) Handles udResultYear.KeyDown, txtClientName.KeyDown, chkSumPosTop.KeyDown
        '엔터를 누루면 다음 포커스 컨트롤로 이동.
        Select Case e.KeyCode
            Case Keys.Enter '엔터키
                ' Suppressing the key stops the Enter from also reaching the control.
                e.SuppressKeyPress = True
                If TypeOf sender Is System.Windows.Forms.TextBox Then
                    Select Case DirectCast(sender, System.Windows.Forms.TextBox).Name
                        Case "txtClientName"
                            lblClientCode.Text = ""
                            lblClientName.Text = ""
                            txtClientName.Text = txtClientName.Text.Trim()

                            If txtClientName.Text.Trim = "" Then
                                MessageBox.Show("검색할 업체코드 또는 업체명의 일부를 입력하세요.", "검색값 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.txtClientName.Focus()
                                Return
                            End If

                            ' Both shared value sets are reset first, so an empty ReciveValue1
                            ' after the dialog means no client was chosen.
                            Call InitReciveValue()
                            Call InitSendValue()

                            SendValue1 = txtClientName.Text.Trim
                            My.Forms.fmSlipFindAllClientMech.ShowDialog()

                            If ReciveValue1 = "" Then
                                Me.txtClientName.Focus()
                                Return
                            End If

                            ' Code and name are kept separately, so editing the text box later
                            ' doesn't change the code used by Fill.
                            lblClientCode.Text = ReciveValue1
                            lblClientName.Text = ReciveValue2
                            txtClientName.Text = ReciveValue2

                            Call Me.SelectNextControl(ActiveControl, True, True, True, True)
                    End Select
                Else
                    ' The year box and the checkbox only move focus onward.
                    Call Me.SelectNextControl(ActiveControl, True, True, True, True)
                End If

        End Select

    End Sub

End Class
