''' <summary>
''' Lets the user pick a purchase order for the supplier value in SendValue1 and tick some of its
''' detail lines. On load the order list and supplier info are filled for SendValue1.
''' ReloadSlipDetail then queries the detail lines of the current order row into fGridSlipDetail,
''' and it runs again on every row or column change. Selecting writes the order number to
''' ReciveValue1 and the ticked subkeys to ReciveValue2 before disposing the form. Exit blanks both
''' values, so the caller reads these shared values after the form closes.
''' </summary>
Public Class fmFindOrderByClientNo

    Private Sub fmFindOrderByClientNo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        업체검색구매발주TableAdapter.ClearBeforeFill = True
        매입처정보조회TableAdapter.ClearBeforeFill = True

        업체검색구매발주TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        매입처정보조회TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString

        업체검색구매발주TableAdapter.FillByBefor8Week(Me.LightERPDataSet.업체검색구매발주, SendValue1)
        매입처정보조회TableAdapter.Fill(Me.LightERPDataSet.매입처정보조회, SendValue1)
        ' Row 0 is the fixed header, so a count above 1 means at least one order row exists whose
        ' details can be shown.
        If fGridDayList.Rows.Count > 1 Then
            Call ReloadSlipDetail()
        End If

        fGridDayList.AutoResize = True
        fGridSlipDetail.AutoResize = True
    End Sub

    ''' <summary>
    ''' This fires on column-only moves too, so the detail query reruns even when the order row is
    ''' unchanged.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(sender As System.Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Call ReloadSlipDetail()
        fGridDayList.AutoResize = True
        fGridSlipDetail.AutoResize = True
    End Sub

    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnSelect.Click


        ' A row index below 1 means the header or no selection, so nothing is returned and the
        ' form stays open.
        If fGridDayList.Row < 1 Then
            Exit Sub
        Else
            ReciveValue1 = fGridDayList.Item(fGridDayList.Row, "주문번호")
            ReciveValue2 = ""
            For Each r As C1.Win.C1FlexGrid.Row In fGridSlipDetail.Rows
                ' Index 0 is the header row, which holds captions rather than a checkbox value.
                If r.Index < 1 Then
                Else
                    If r.Item("선택") = True Then
                        ' Each ticked line adds a tab before its subkey, so ticking subkeys 5 and
                        ' 9 yields a tab, 5, a tab, 9, with a leading tab.
                        ReciveValue2 = ReciveValue2 & vbTab & r.Item("subkey")
                    End If
                End If
            Next
            Me.Dispose()

        End If

    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Empty strings tell the caller that nothing was chosen.
        ReciveValue1 = ""
        ReciveValue2 = ""
        Me.Dispose()

    End Sub

    Private Sub fGridDayList_DoubleClick(sender As Object, e As System.EventArgs) Handles fGridDayList.DoubleClick
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub ReloadSlipDetail()

        If fGridDayList.Row < 1 Then
            Exit Sub
        Else
            ' This also overwrites ReciveValue1 whenever the row moves, so it tracks the
            ' highlighted order even before Select is pressed.
            ReciveValue1 = fGridDayList.Item(fGridDayList.Row, "주문번호")
        End If


        Dim varSQL As String

        varSQL = "SELECT                                                         " & vbCrLf
        varSQL = varSQL & "      [구매발주-sub].subkey                           " & vbCrLf
        varSQL = varSQL & "    , [구매발주-sub].주문번호                         " & vbCrLf
        varSQL = varSQL & "    , [구매발주-sub].code AS 품목코드                 " & vbCrLf
        varSQL = varSQL & "    , 품목코드.품명                                   " & vbCrLf
        varSQL = varSQL & "    , [구매발주-sub].수량                             " & vbCrLf
        varSQL = varSQL & "    , [구매발주-sub].비고                             " & vbCrLf
        varSQL = varSQL & "FROM                                                  " & vbCrLf
        varSQL = varSQL & "    [구매발주-sub] LEFT OUTER JOIN 품목코드           " & vbCrLf
        varSQL = varSQL & "    ON [구매발주-sub].code = 품목코드.품목코드        " & vbCrLf
        varSQL = varSQL & "    LEFT JOIN 구매발주                                " & vbCrLf
        varSQL = varSQL & "    ON [구매발주-sub].주문번호 = 구매발주.주문번호    " & vbCrLf
        varSQL = varSQL & "WHERE                                                 " & vbCrLf
        ' Single quotes are doubled so an order number such as O'1 becomes the literal 'O''1' and
        ' the string stays closed.
        varSQL = varSQL & "    [구매발주-sub].주문번호 = '" & Replace(ReciveValue1, "'", "''") & "'  " & vbCrLf
        varSQL = varSQL & "ORDER BY                                              " & vbCrLf
        varSQL = varSQL & "    [구매발주-sub].subkey                             " & vbCrLf

        Try

            ' By the comments, 0 is an execution error and 1 means rows were returned. -1 empties
            ' the grid, and any other code leaves the grid as it was.
            Select Case RunQrySelect(varSQL, OleRdr)
                Case 0      ' 실행 오류 발생시
                    OleRdr.Close()
                    Exit Sub
                Case 1      ' sql문 실행 정상 + 데이터 있음
                    With fGridSlipDetail
                        ' The grid is cut back to the header alone so lines from the previously
                        ' shown order don't remain.
                        .Rows.Count = 1
                        .Clear(C1.Win.C1FlexGrid.ClearFlags.UserData)
                        With OleRdr
                            Do While .Read
                                fGridSlipDetail.Rows.Add()
                                ' Rows.Count - 1 is the index of the row Add just appended.
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "subkey") = .Item("subkey")
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "주문번호") = .Item("주문번호")
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "품목코드") = .Item("품목코드")
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "품명") = .Item("품명")
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "수량") = .Item("수량")
                                fGridSlipDetail.Item(fGridSlipDetail.Rows.Count - 1, "비고") = .Item("비고")
                            Loop
                            OleRdr.Close()
                            fGridSlipDetail.Row = 1
                            fGridSlipDetail.Col = 1
                            fGridSlipDetail.AutoSizeCol(fGridSlipDetail.Cols("비고").Index)
                        End With
                    End With
                Case -1
                    OleRdr.Close()
                    fGridSlipDetail.Rows.Count = 1
                    Exit Sub
                Case Else
                    OleRdr.Close()
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Errors go only to debug output, and the detail grid is cleared to its header.
            Debug.Print(ex.Message)
            fGridSlipDetail.Rows.Count = 1
        End Try

    End Sub
End Class
