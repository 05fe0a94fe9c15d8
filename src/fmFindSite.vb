Imports C1.Win.C1FlexGrid

Public Class fmFindSite

    ''' <summary>
    ''' On load, the grid is reset and the incoming SendValue1 is copied into the search box; a
    ''' non-empty key is searched at once.
    ''' </summary>
    Private Sub fmSlipFindSite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitGrid()

        txtFindName.Text = SendValue1

        If SendValue1 <> "" Then

            InitReciveValue()

            Dim flag As Integer

            ' FindSiteInfo returns -1 on failure, otherwise the number of result rows, so 1 means
            ' exactly one match.
            flag = FindSiteInfo(SendValue1)

            If flag = -1 Then

            ElseIf flag = 0 Then

            ElseIf flag = 1 Then

                ' With a single match, the form picks it without user input and closes itself;
                ' with zero or several matches it stays open for another search or a manual pick.
                InitReciveValue() '초기화후

                ' The pick is handed back through ReciveValue1 to ReciveValue3 (code, name,
                ' completion flag), which InitReciveValue clears first so stale values never leak
                ' through.
                ReciveValue1 = CStr(fGrid(fGrid.Row, "현장코드"))
                ReciveValue2 = CStr(fGrid(fGrid.Row, "현장명"))
                ReciveValue3 = CStr(fGrid(fGrid.Row, "완료"))

                Me.Dispose()

            ElseIf flag > 1 Then

            End If

        End If

    End Sub


    ''' <summary>
    ''' Builds a LIKE query from the key, fills the grid and returns the count of data rows, or -1
    ''' when the query fails; a blank key or a caught exception returns 0.
    ''' </summary>
    Private Function FindSiteInfo(ByVal findSiteKey As String) As Integer

        FindSiteInfo = 0

        If findSiteKey.Trim = "" Then Exit Function

        ' Square brackets make a typed % a literal character in LIKE, and doubled quotes keep the
        ' key inside its SQL string literal.
        findSiteKey = Replace(findSiteKey, "%", "[%]")
        findSiteKey = Replace(findSiteKey, "'", "''")

        Dim temp() As String
        Dim qry As String
        Dim i As Integer

        ' Splitting happens after escaping, so every word carries the same escapes; consecutive
        ' spaces yield empty words, which become LIKE '%%' and match any non-null name.
        temp = Split(findSiteKey, " ")
        qry = ""


        qry = qry + "SELECT                                                     " + vbCrLf
        qry = qry + "       현장.현장CODE            AS 현장코드                " + vbCrLf
        qry = qry + "     , 현장.현장명              AS 현장명                  " + vbCrLf
        qry = qry + "     , ISNULL(현장.완료여부,'') AS 완료                    " + vbCrLf
        qry = qry + "FROM                                                       " + vbCrLf
        qry = qry + "     현장CODE AS 현장                                      " + vbCrLf
        qry = qry + "WHERE                                                      " + vbCrLf
        ' The code is matched against the whole key, while the name must contain every word: "A B"
        ' gives code LIKE '%A B%' OR (name LIKE '%A%' AND name LIKE '%B%').
        qry = qry + "      ( 현장.현장CODE LIKE '%" + findSiteKey + "%' )       " + vbCrLf
        qry = qry + "      OR                                                   " + vbCrLf
        qry = qry + "      (                                                    " + vbCrLf

        For i = 0 To UBound(temp)
            qry = qry + "    현장.현장명 LIKE '%" + temp(i) + "%'  " + vbCrLf
            ' AND goes only between words, never after the last one.
            If i < UBound(temp) Then
                qry = qry + "         AND                                        " + vbCrLf
            End If
        Next i

        qry = qry + "      )                                                     " + vbCrLf
        qry = qry + "ORDER BY                                                    " + vbCrLf
        qry = qry + "    현장.현장CODE                                           " + vbCrLf

        Debug.Print(qry)

        Try
            ' RunQrySelect's result code picks the branch; the reader is closed in each branch of
            ' the Select.
            Select Case RunQrySelect(qry, OleRdr)
                Case 0
                    MessageBox.Show("검색 결과가 없습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    OleRdr.Close()
                Case 1
                    ' The grid is cleared back to its header row before new rows are appended, so
                    ' repeated searches don't accumulate.
                    InitGrid()
                    While OleRdr.Read()

                        fGrid.Rows.Add()
                        With fGrid
                            .SetData(.Rows.Count - 1, "현장코드", OleRdr("현장코드"))
                            .SetData(.Rows.Count - 1, "현장명", OleRdr("현장명"))
                            .SetData(.Rows.Count - 1, "완료", OleRdr("완료"))
                        End With


                    End While
                    OleRdr.Close()
                    fGrid.Focus()
                    GridNumbering(fGrid)
                    ' One is subtracted for the header row, so three appended rows return 3.
                    FindSiteInfo = fGrid.Rows.Count - 1
                Case -1
                    FindSiteInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else '-9 혹은 2개 이상
                    FindSiteInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            Exit Function
        End Try

    End Function

    Private Sub fmSlipFindSite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Label2_Click(sender, e)
        End If

    End Sub

    Private Sub fmSlipFindSite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub fmSlipFindSite_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' A count above 2 means the header plus at least two results.
        If fGrid.Rows.Count > 2 Then
            fGrid.Focus()
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Clearing the return values before closing leaves the caller with nothing selected.
        InitReciveValue() '초기화후

        Me.Dispose()

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        txtFindName.Text = Trim(txtFindName.Text)

        If txtFindName.Text <> "" Then

            ' The returned count is ignored here; a manual search never auto-selects.
            FindSiteInfo(txtFindName.Text)

        Else

            MessageBox.Show("검색할 현장명 또는 코드를 입력하세요.", "검색키 입력 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFindName.Focus()

        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Try
            ' Row 0 is the header, so a selection below 1 exits without closing the form.
            If fGrid.RowSel < 1 Then Exit Sub

            InitReciveValue() '초기화후

            ReciveValue1 = CStr(fGrid(fGrid.Row, "현장코드"))
            ReciveValue2 = CStr(fGrid(fGrid.Row, "현장명"))
            ReciveValue3 = CStr(fGrid(fGrid.Row, "완료"))

        Catch ex As Exception

        End Try

        ' Any error while reading the cells is swallowed and the form still closes, with the
        ' return values possibly still cleared.
        Me.Dispose()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub InitGrid()

        ' Keeping one row leaves only the header, which the row arithmetic in FindSiteInfo relies
        ' on.
        fGrid.Rows.Count = 1

    End Sub

    Private Sub txtSiteName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFindName.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Marking the key handled stops the Enter character from reaching the text box.
            e.Handled = True
            btnFind_Click(sender, e)
            Exit Sub
        End If

    End Sub

    Private Sub fGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            ' Enter in the grid and a double click both take the same path as the Select button.
            btnSelect_Click(sender, e)

        End If

    End Sub

    Private Sub fGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick

        btnSelect_Click(sender, e)

    End Sub

End Class
