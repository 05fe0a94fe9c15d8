''' <summary>
''' Shows BOM product codes in fGrid and, for the selected product, its material rows in fGridDetail
''' with cost totals. Load fills the product list, and each row change refills the material table
''' for that row's 품목코드, then renumbers it and adds totals. The search box queries the in-memory
''' product table and steps through the matches on repeated Enter, keeping the query, results and
''' position in three fields that the top refresh clears. Add and modify open fmInfoGdsBomAddModify
''' modally after an admin check.
''' </summary>
Public Class fmInfoGdsBomManager
    Private Sub fmInfoGdsBomView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        ' 재처리를 위해 선언
        '
        BOM품목코드리스트TableAdapter.ClearBeforeFill = True
        ' Both adapters need the shared connection string before any Fill; the material adapter is
        ' only filled later, on row change.
        BOM품목코드리스트TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        BOM자재코드리스트TableAdapter.ClearBeforeFill = True
        BOM자재코드리스트TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        Me.BOM품목코드리스트TableAdapter.Fill(Me.LightERPDataSet.BOM품목코드리스트)
        GridNumbering(fGrid)
        fGrid.AutoResize = True
        fGrid.AutoSizeCols()
    End Sub

    Private Sub fGrid_RowColChange(sender As Object, e As EventArgs) Handles fGrid.RowColChange
        Try
            ' Row 0 is the grid header and a negative row means no selection, so there is no 품목코드
            ' to load materials for.
            If fGrid.Row < 1 Then Exit Sub
            Me.BOM자재코드리스트TableAdapter.Fill(Me.LightERPDataSet.BOM자재코드리스트, CStr(fGrid.Item(fGrid.Row, "품목코드")))
            GridNumbering(fGridDetail)
            SubTotalCalc()
        Catch ex As Exception
            Debug.Print(ex.Message)
            ' Clearing on failure keeps the detail grid from showing the previous product's
            ' materials.
            Me.LightERPDataSet.BOM자재코드리스트.Clear()
            MessageBox.Show(ex.Message, "조회 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub SubTotalCalc()

        ' Places each total row below the data it sums.
        fGridDetail.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData

        For Each aCol As C1.Win.C1FlexGrid.Column In fGridDetail.Cols
            Try
                ' InStr returns a position, and any nonzero value counts as True, so every column
                ' whose name contains 원가소계, in any letter case, gets a sum.
                If InStr(aCol.Name, "원가소계", CompareMethod.Text) Then
                    ' A group column of -1 gives one grand-total row labelled 합계 rather than
                    ' per-group subtotals.
                    fGridDetail.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, aCol.Index, "합계")
                End If
            Catch ex As Exception
                ' Errors are swallowed per column so the remaining cost columns are still summed.
                Debug.Print("집계 오류")
            End Try
        Next
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If Not UserPermission.P_ADMIN Then
            MessageBox.Show("관리자권한이 필요합니다. 시스템 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        InitSendValue()
        fmInfoGdsBomAddModify.ShowDialog()
    End Sub

    Private Sub btnModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click
        If Not UserPermission.P_ADMIN Then
            MessageBox.Show("관리자권한이 필요합니다. 시스템 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fGrid.Row < 1 Then Exit Sub

        InitSendValue()
        ' Modify passes the selected 품목코드 through SendValue1, while add opens the dialog without
        ' setting it.
        SendValue1 = CStr(fGrid.Item(fGrid.Row, "품목코드"))
        fmInfoGdsBomAddModify.ShowDialog()
    End Sub

    Private Sub fmInfoGdsBomManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F11
                txtFindGds.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Search state: the last query text, the index of the next match to show, and the rows found
    ''' for that query.
    ''' </summary>
    Private lastfindstring As String = ""
    Private lastdrpos As Integer = 0
    Private DR() As DataRow

    Private Sub txtFindList1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFindGds.KeyDown
        Dim ar As TextBox = DirectCast(sender, TextBox)
        Dim findto As String = ""
        Select Case e.KeyCode
            Case Keys.Enter
                ar.SelectAll()
                findto = ar.Text.Trim
                If findto = "" Then
                    Exit Sub
                End If
                ' Pressing Enter again with the same text skips the query and moves to the next
                ' match in DR.
                If findto = lastfindstring Then
                    '
                    ' Pass
                    '
                Else
                    lastfindstring = findto
                    lastdrpos = 0
                    Dim i, r As Integer
                    r = 0
                    i = r
                    Dim ar2() As String
                    Dim whereQuery As String = ""

                    '
                    ' 특수문자 제거1
                    '
                    findto = EscapeLikeText(findto)
                    '
                    ' 특수문자 제거2
                    '
                    findto = Replace(findto, "'", "''")

                    ' Words are split on single spaces, and every word must appear in 품명, or the
                    ' whole text in 품목코드. For example, "볼트 M8" becomes 품목코드 LIKE '%볼트 M8%' OR (품명
                    ' LIKE '%볼트%' AND 품명 LIKE '%M8%').
                    ar2 = Split(findto, " ")
                    whereQuery = ""

                    whereQuery &= "      ( 품목코드 LIKE '%" & findto & "%' )              " & vbNewLine
                    whereQuery &= "      OR                                                    " & vbNewLine
                    whereQuery &= "      (                                                     " & vbNewLine
                    For i = 0 To UBound(ar2)
                        whereQuery &= "       품명 LIKE '%" & ar2(i) & "%'        " & vbNewLine
                        If i < UBound(ar2) Then
                            whereQuery &= "         AND                                        " & vbNewLine
                        End If
                    Next
                    whereQuery &= "      )                                                     " & vbNewLine

                    Debug.Print(whereQuery)
                    DR = Nothing
                    DR = Me.LightERPDataSet.Tables("BOM품목코드리스트").Select(whereQuery)
                    Debug.Print("========================= 총 {0} 건 조회", DR.Count)
                    If DR.Count <= 0 Then
                        ' Clearing the state makes the next Enter with the same text run the query
                        ' again.
                        lastfindstring = ""
                        lastdrpos = 0
                        MessageBox.Show("등록되지 않은 품목입니다!!", "조회 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                End If

                ' After the last match the search wraps back to the first.
                If lastdrpos >= DR.Count Then
                    lastdrpos = 0
                End If

                Debug.Print(CStr(DR(lastdrpos).Item("품명")))

                ' FindRow searches the 품명 column from row 1, case-insensitive, for a whole-cell
                ' match and wraps around.
                fGrid.Row = fGrid.FindRow(CStr(DR(lastdrpos).Item("품명")), 1, fGrid.Cols.Item("품명").Index, False, True, True)
                fGrid.TopRow = fGrid.Row
                lastdrpos += 1

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Wraps the wildcard and bracket characters of DataTable LIKE in brackets so they match
    ''' literally, e.g. "50%" becomes "50[%]". The caller doubles single quotes afterwards.
    ''' </summary>
    Private Function EscapeLikeText(ByVal text As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each ch As Char In text
            Select Case ch
                Case "%"c, "*"c, "["c, "]"c
                    sb.Append("["c).Append(ch).Append("]"c)
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub txtFindList1_TextChanged(sender As Object, e As EventArgs) Handles txtFindGds.TextChanged

    End Sub

    Private Sub btn상단새로고침_Click(sender As Object, e As EventArgs) Handles btn상단새로고침.Click
        Try
            ' DR holds rows of the table about to be refilled, so the search restarts from
            ' scratch.
            lastfindstring = ""
            lastdrpos = 0
            DR = Nothing
            Me.BOM품목코드리스트TableAdapter.Fill(Me.LightERPDataSet.BOM품목코드리스트)
            GridNumbering(fGrid)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "조회 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btn새로고침_Click(sender As Object, e As EventArgs) Handles btn새로고침.Click
        Try
            If fGrid.Row < 1 Then Exit Sub
            ' Same reload as on row change, but a failure here is only printed and the old detail
            ' rows stay.
            Me.BOM자재코드리스트TableAdapter.Fill(Me.LightERPDataSet.BOM자재코드리스트, CStr(fGrid.Item(fGrid.Row, "품목코드")))
            GridNumbering(fGridDetail)
            SubTotalCalc()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
End Class
