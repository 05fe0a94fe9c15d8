Public Class fmFindProductionRequestByClientNo

    Private Sub fmFindProductionRequestByClientNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        업체검색생산의뢰TableAdapter.ClearBeforeFill = True
        생산의뢰디테일TableAdapter.ClearBeforeFill = True
        매출처정보조회TableAdapter.ClearBeforeFill = True

        업체검색생산의뢰TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        생산의뢰디테일TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        매출처정보조회TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString

        '송신변수가 null 이아니면, 즉 거래처 넘버 송죵하였을 경우 경우 해당거래처를 자동 불러온다.
        If SendValue1 <> "" Then
            업체검색생산의뢰TableAdapter.Fill(LightERPDataSet.업체검색생산의뢰, SendValue1)
            매출처정보조회TableAdapter.Fill(LightERPDataSet.매출처정보조회, SendValue1)
        Else
            업체검색생산의뢰TableAdapter.FillByBeforTwoWeek(LightERPDataSet.업체검색생산의뢰)
            lblClientName.Text = "현재일 기준 최대 2주전까지의 모든 생산의뢰서"
        End If

        '최초로 불러온 의뢰일자목록에 값이 있을 경우. 즉 Rows.Count > 1 일 경우
        If fGridDayList.Rows.Count > 1 Then
            '첫번째 의뢰일자에 해당하는 세부사항을 가져온다. 즉 1번째 ROw
            생산의뢰디테일TableAdapter.Fill(LightERPDataSet.생산의뢰디테일, fGridDayList.Item(1, "의뢰번호"))
            C1FlexGrid1.AutoResize = True
        End If
    End Sub

    ''' <summary>
    ''' Row 0 is the header row, so r1 &lt; 1 means no data row is selected. With ClearBeforeFill
    ''' the detail grid is replaced, not appended.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        '적용변경된 Row가 1보다 작다면 사건발생 취소
        If e.NewRange.r1 < 1 Then Exit Sub
        생산의뢰디테일TableAdapter.Fill(LightERPDataSet.생산의뢰디테일, fGridDayList.Item(e.NewRange.r1, "의뢰번호"))
        C1FlexGrid1.AutoResize = True
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        '1번째 Row에서는 값 회신 불가
        If fGridDayList.Row < 1 Then Exit Sub
        ReciveValue1 = fGridDayList.Item(fGridDayList.Row, "의뢰번호")
        ' This closes the dialog; the caller reads the chosen request number from ReciveValue1,
        ' set just above.
        MyBase.Dispose()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Cancel also closes through btnExit's DialogResult, so the empty value is how the caller
        ' tells a cancel apart.
        ReciveValue1 = ""
    End Sub

    Private Sub fGridDayList_DoubleClick(sender As Object, e As EventArgs) Handles fGridDayList.DoubleClick
        ' Double-click goes through the same header-row check as the select button.
        Call btnSelect_Click(sender, e)
    End Sub

End Class
