' Loads two tables into a form where the user edits check boxes in fGridName, and each change is
' also written into fGrid so that btnSave can push the 사용자권한 table back to the database. Cells are
' copied between the grids by row index and column name or index, so both grids must keep the same
' row order. Hidden row 1 of fGridName holds the whole-column toggle flag. Each data row's 토글스위치
' cell holds that row's toggle flag.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Public Class fmUserPermission

    Private Sub fmUserPermission_Load(sender As Object, e As EventArgs) Handles Me.Load
        사용자이름권한TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        사용자이름권한TableAdapter.ClearBeforeFill = True
        사용자이름권한TableAdapter.Fill(Me.LightERPDataSet.사용자이름권한)

        사용자권한TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        사용자권한TableAdapter.ClearBeforeFill = True
        사용자권한TableAdapter.Fill(Me.LightERPDataSet.사용자권한)
        fGridName.AutoResize = True


        ' Row 1 is hidden because its 토글스위치 cell is the shared column-toggle flag, so data rows
        ' start at 2.
        fGridName.Rows(1).Visible = False
        GridNumbering2(fGridName, 2)

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            사용자권한TableAdapter.Update(LightERPDataSet.사용자권한)
            ' The history write has its own Try so a logging failure cannot turn a saved update
            ' into the error message.
            Try
                Add_Emp_His(Uid, "사용자 권한 지정 저장", "TBL_EMP_PERMISSION", "성공")
            Catch ex As Exception
            End Try
            MessageBox.Show("사용자 권한 저장이 성공하였습니다." + vbCrLf + vbCrLf + "권한이 변경된 사용자는 다음 로그인 부터 적용됩니다.", "권한 저장 성공", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            MessageBox.Show("권한 저장 오류" + vbCrLf + ex.Message, "권한저장오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fGrid_AfterRowColChange(sender As Object, e As RangeEventArgs)
        If e.NewRange.r1 < 1 Then
            Exit Sub
        End If

    End Sub

    Private Sub fGridName_CellChecked(sender As Object, e As RowColEventArgs) Handles fGridName.CellChecked
        ' Header row 0 and columns 0 and 1 are never copied or cascaded.
        If e.Row < 1 Or e.Col <= 1 Then
            Exit Sub
        End If
        ' The target column is found by name, but the row index is reused unchanged.
        fGrid(e.Row, fGridName.Cols(e.Col).Name) = fGridName(e.Row, e.Col)
        Select Case fGridName.Cols(e.Col).Name
            Case "관리자"
                ' Only checking 관리자 cascades: every column to its right is checked in both grids.
                ' Unchecking it leaves them untouched.
                If fGridName.GetCellCheck(e.Row, e.Col) = CheckEnum.Checked Then
                    For i = e.Col + 1 To fGridName.Cols.Count - 1
                        fGridName.SetCellCheck(e.Row, i, CheckEnum.Checked)
                    Next
                    For i = e.Col + 1 To fGrid.Cols.Count - 1
                        fGrid.SetCellCheck(e.Row, i, CheckEnum.Checked)
                    Next
                End If

                ' Exits so 관리자 itself never triggers the clearing rule below.
                Exit Sub
            Case Else
        End Select

        ' Unchecking any other column, for example column 5 in row 3, clears 관리자 in row 3 of both
        ' grids.
        If fGridName(e.Row, fGridName.Cols(e.Col).Name) = 0 Then
            fGridName(e.Row, "관리자") = 0
            fGrid(e.Row, "관리자") = 0
        End If
    End Sub
    Private Sub fGridName_Click(sender As Object, e As EventArgs) Handles fGridName.Click
        ' A header click right of 관리자 flips that column for rows 2 onward. The flag in row 1 is
        ' shared by all columns, so after turning column A on, the first click on column B turns B
        ' off.
        If fGridName.MouseRow = 0 And fGridName.MouseCol > fGrid.Cols("관리자").Index Then
            If fGridName.GetCellCheck(1, fGridName.Cols("토글스위치").Index) = CheckEnum.Unchecked Then
                For i = 2 To fGridName.Rows.Count - 1
                    fGridName.SetCellCheck(i, fGridName.MouseCol, CheckEnum.Checked)
                    fGrid.SetCellCheck(i, fGridName.MouseCol, CheckEnum.Checked)
                Next
                fGridName.SetCellCheck(1, fGridName.Cols("토글스위치").Index, CheckEnum.Checked)
            Else
                ' Turning a column off also clears 관리자 in every row, matching the CellChecked
                ' rule.
                For i = 2 To fGridName.Rows.Count - 1
                    fGridName.SetCellCheck(i, fGridName.MouseCol, CheckEnum.Unchecked)
                    fGrid.SetCellCheck(i, fGridName.MouseCol, CheckEnum.Unchecked)
                    fGridName.SetCellCheck(i, fGridName.Cols("관리자").Index, CheckEnum.Unchecked)
                    fGrid.SetCellCheck(i, fGrid.Cols("관리자").Index, CheckEnum.Unchecked)
                Next
                fGridName.SetCellCheck(1, fGridName.Cols("토글스위치").Index, CheckEnum.Unchecked)
            End If
        End If
        Debug.Print("Row: " & fGridName.MouseRow & " - Col: " & fGridName.MouseCol)

        ' A click on the row-header column of a data row flips every column from 관리자 to the last,
        ' using that row's own 토글스위치 flag.
        If fGridName.MouseCol = 0 And fGridName.MouseRow > 1 Then

            If fGridName.GetCellCheck(fGridName.MouseRow, fGridName.Cols("토글스위치").Index) = CheckEnum.Unchecked Then
                For i As Integer = fGridName.Cols("관리자").Index To (fGridName.Cols.Count - 1)
                    fGridName.SetCellCheck(fGridName.MouseRow, i, CheckEnum.Checked)
                    fGrid.SetCellCheck(fGridName.MouseRow, i, CheckEnum.Checked)
                Next
                fGridName.SetCellCheck(fGridName.MouseRow, fGridName.Cols("토글스위치").Index, CheckEnum.Checked)
            Else
                For i As Integer = fGridName.Cols("관리자").Index To (fGridName.Cols.Count - 1)
                    fGridName.SetCellCheck(fGridName.MouseRow, i, CheckEnum.Unchecked)
                    fGrid.SetCellCheck(fGridName.MouseRow, i, CheckEnum.Unchecked)
                Next
                fGridName.SetCellCheck(fGridName.MouseRow, fGridName.Cols("토글스위치").Index, CheckEnum.Unchecked)
            End If

        End If
    End Sub
End Class
