''' <summary>
''' Shows every goods record in a grid, each with a colour-coded sales status, and lets the user
''' tick rows. When the form is shown, InitGrid resets the grid and registers three styles whose
''' names match the status labels. LoadDataToGrid then fills one row per record from TBL_GDS,
''' ordered by code, turning the numeric status into one of those labels. The owner-draw handler
''' colours cells by matching their text to a style name, so InitGrid must run before any rows are
''' drawn. Clicking the GdsSelect column toggles that row's checkbox.
''' </summary>
Public Class fmGdsCodeMove
    Private Sub InitGrid()

        ' Only the first row is kept, so data rows start at index 1, which the handlers' Count > 1
        ' and Row >= 1 checks rely on.
        fGrid.Rows.Count = 1
        fGrid.ShowCursor = True


        ' Style names are the exact labels LoadDataToGrid writes, so fGrid_OwnerDrawCell can look
        ' up a style by a cell's text.
        fGrid.Styles.Add("판매가능")
        fGrid.Styles("판매가능").BackColor = Color.White
        fGrid.Styles("판매가능").ForeColor = Color.Black

        fGrid.Styles.Add("판매중단")
        fGrid.Styles("판매중단").BackColor = Color.Red
        fGrid.Styles("판매중단").ForeColor = Color.Yellow

        fGrid.Styles.Add("단종상품")
        fGrid.Styles("단종상품").BackColor = Color.Blue
        fGrid.Styles("단종상품").ForeColor = Color.Yellow

        ' Without OwnerDraw the OwnerDrawCell event is not raised and no status colours appear.
        fGrid.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row

    End Sub

    Private Sub LoadDataToGrid()
        Dim strQry As String


        strQry = ""
        strQry = strQry & "SELECT                                " & vbCrLf
        strQry = strQry & "     GDS_CODE                         " & vbCrLf
        strQry = strQry & "    ,GDS_STATUS                       " & vbCrLf
        strQry = strQry & "    ,GDS_NAME                         " & vbCrLf
        strQry = strQry & "FROM                                  " & vbCrLf
        strQry = strQry & "    TBL_GDS                           " & vbCrLf
        strQry = strQry & "ORDER BY                              " & vbCrLf
        strQry = strQry & "    GDS_CODE                          " & vbCrLf

        Debug.Print(strQry)

        Try
            ' A result of 0 is treated as no records and 1 as a readable result set. Any other
            ' value is reported as a failed search.
            Select Case RunQrySelect(strQry, OleRdr)

                Case 0
                    OleRdr.Close()
                    MessageBox.Show("등록된 품목정보가 없습니다." & vbCrLf & "새로작성 버튼을 눌러 품목을 등록하세요.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    While OleRdr.Read()
                        fGrid.Rows.Add()

                        ' After Rows.Add the new row is last, so column 0 gets its own index as a
                        ' running number; the first record, below the single header row, gets 1.
                        fGrid.SetData(fGrid.Rows.Count - 1, 0, fGrid.Rows.Count - 1)
                        fGrid.SetData(fGrid.Rows.Count - 1, "GDSCODE_BEFORE", OleRdr("GDS_CODE"))

                        fGrid.SetData(fGrid.Rows.Count - 1, "GDSNAME", OleRdr("GDS_NAME"))
                        ' A status of 0 or 1 gets its own label, and any other value, not only 2,
                        ' falls to 단종상품.
                        Select Case OleRdr("GDS_STATUS")

                            '0:판매 가능
                            '1:판매중단
                            '2:판매정지 (단종상품)
                            Case 0
                                fGrid.SetData(fGrid.Rows.Count - 1, "GDSSTATUS", "판매가능")
                            Case 1
                                fGrid.SetData(fGrid.Rows.Count - 1, "GDSSTATUS", "판매중단")
                            Case Else
                                fGrid.SetData(fGrid.Rows.Count - 1, "GDSSTATUS", "단종상품")
                        End Select

                    End While
                    OleRdr.Close()
                Case -1
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        Catch ex As Exception
            ' The generic message comes first, then the exception text in a second box.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmGdsCodeMove_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Styles must exist and the grid must be reset before rows are loaded and drawn.
        InitGrid()
        LoadDataToGrid()
    End Sub

    Private Sub fGrid_OwnerDrawCell(sender As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        Dim strSts As String

        If fGrid.Rows.Count > 1 Then

            Try

                Debug.Print(CType(fGrid.GetData(e.Row, e.Col), String))
                ' Any cell whose displayed text equals a label gets that style, whatever its
                ' column; other cells keep the default.
                strSts = fGrid.GetDataDisplay(e.Row, e.Col)

                Select Case strSts
                    Case "판매가능"
                        e.Style = fGrid.Styles("판매가능")
                    Case "판매중단"
                        e.Style = fGrid.Styles("판매중단")
                    Case "단종상품"
                        e.Style = fGrid.Styles("단종상품")
                End Select

            Catch ex As Exception


            End Try


        End If

    End Sub

    Private Sub fGrid_Click(sender As Object, e As EventArgs) Handles fGrid.Click
        If fGrid.Rows.Count > 1 Then
            If fGrid.Row >= 1 Then

                ' Only a click that lands on the GdsSelect column toggles; clicks elsewhere change
                ' no check state.
                If fGrid.Cols.IndexOf("GdsSelect") = fGrid.ColSel Then

                    ' Any value other than True, including an empty cell, counts as unchecked, so
                    ' the first click checks it.
                    If fGrid.GetData(fGrid.RowSel, fGrid.Cols.IndexOf("GdsSelect")) = True Then
                        fGrid.SetCellCheck(fGrid.RowSel, fGrid.Cols.IndexOf("GdsSelect"), C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                    Else
                        fGrid.SetCellCheck(fGrid.RowSel, fGrid.Cols.IndexOf("GdsSelect"), C1.Win.C1FlexGrid.CheckEnum.Checked)

                    End If
                End If

            End If
        End If

    End Sub
End Class
