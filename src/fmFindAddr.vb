''' <summary>
''' Searches the zip-code table by a town, village or building keyword and returns the chosen
''' address to shared variables. A search empties the grid, runs a LIKE query over DONG, RI and
''' BDNAME, and appends one numbered row per match showing the street address, the display address
''' and the zip code as 3-3. Selecting a row by button, double-click or Enter stores the street
''' address and the zip code in ReciveValue1 and ReciveValue2, clears ReciveValue3 and closes the
''' form. Exit calls InitReciveValue before closing.
''' </summary>
Public Class fmFindAddr
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' This is the same reset the select handler uses when no data row is chosen.
        InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Row 0 is the fixed header that InitGrid keeps and column 0 holds the row number, so only
        ' a data cell counts as a selection.
        If fGrid.Row >= 1 And fGrid.Col >= 1 Then
            ReciveValue1 = fGrid.GetData(fGrid.Row, "STRADDRESS")
            ' The grid already shows the zip code as "123-456", and Left 3 plus Right 3 rebuild
            ' that same "123-456".
            ReciveValue2 = Strings.Left(fGrid.GetData(fGrid.Row, "ZIPCODE"), 3) & "-" & Strings.Right(fGrid.GetData(fGrid.Row, "ZIPCODE"), 3)
            ReciveValue3 = ""

            Me.Dispose()
        Else
            ' The form stays open, and ReciveValue1 is set to a placeholder text meaning nothing
            ' was chosen.
            InitReciveValue()
            ReciveValue1 = "미지정"
        End If

    End Sub

    Private Sub btnStartFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartFind.Click
        ' An empty key would become LIKE '%%' and match every row, so it is refused.
        If Trim(txtFindKey.Text) = "" Then
            MessageBox.Show("검색할 읍,면,동,리 명칭중 하나를 입력하세요.", "검색키오류", MessageBoxButtons.OK)
            txtFindKey.Focus()
            Exit Sub
        End If
        If Trim(txtFindKey.Text) = "아파트" Then
            MessageBox.Show("아파트 는 검색이 제한된 단어 입니다.", "검색키오류", MessageBoxButtons.OK)
            txtFindKey.Focus()
            Exit Sub
        End If

        ' The trimmed key is written back so the text box shows exactly what was searched.
        txtFindKey.Text = Trim(txtFindKey.Text)
        ' LoadDataToGrid only appends rows, so without this reset the results of earlier searches
        ' would pile up.
        InitGrid()
        LoadDataToGrid(txtFindKey.Text)
        fGrid.Focus()
    End Sub

    Private Sub LoadDataToGrid(ByVal FindKey As String)
        Dim sSql As String = ""
        ' Doubling quotes keeps the key inside the SQL literal, so a key such as a'b is sent as
        ' a''b.
        Dim sKey As String = Replace(FindKey, "'", "''")

        ' 조건 있는 검색 SQL
        sSql = sSql & "SELECT                               " & vbCrLf
        sSql = sSql & "	 ZIPCODE                          " & vbCrLf
        sSql = sSql & "	,SERIAL                           " & vbCrLf
        sSql = sSql & "	,SIDO                             " & vbCrLf
        sSql = sSql & "	,SIGUNGU                          " & vbCrLf
        sSql = sSql & "	,DONG                             " & vbCrLf
        sSql = sSql & "	,RI                               " & vbCrLf
        sSql = sSql & "	,DOSER                            " & vbCrLf
        sSql = sSql & "	,BDNAME                           " & vbCrLf
        sSql = sSql & "	,VIEWADDRESS                      " & vbCrLf
        sSql = sSql & "	,STRADDRESS                       " & vbCrLf
        sSql = sSql & "FROM                               " & vbCrLf
        sSql = sSql & "	TBL_ZIP                           " & vbCrLf
        sSql = sSql & "WHERE                              " & vbCrLf

        sSql = sSql & "	DONG   LIKE '%" & sKey & "%'   " & vbCrLf
        sSql = sSql & "	OR                                " & vbCrLf
        sSql = sSql & "	RI     LIKE '%" & sKey & "%'   " & vbCrLf
        sSql = sSql & "	OR                                " & vbCrLf
        sSql = sSql & "	BDNAME LIKE '%" & sKey & "%'   " & vbCrLf

        sSql = sSql & "ORDER BY                           " & vbCrLf
        sSql = sSql & "	 SIDO                             " & vbCrLf
        sSql = sSql & "	,SIGUNGU                          " & vbCrLf
        sSql = sSql & "	,DONG                             " & vbCrLf


        Try
            ' RunQrySelect returns -1 on failure, 0 when there are no rows and 1 when there are
            ' rows, and any other value is treated as a failure. The shared reader is closed in
            ' every branch.
            Select Case RunQrySelect(sSql, OleRdr)
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("검색 결과가 없습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    While OleRdr.Read()
                        fGrid.Rows.Add()
                        ' After Rows.Add the new row is at index Rows.Count - 1, so the first
                        ' match goes in row 1 with the number 1 in column 0.
                        fGrid.SetData(fGrid.Rows.Count - 1, 0, fGrid.Rows.Count - 1)
                        fGrid.SetData(fGrid.Rows.Count - 1, "STRADDRESS", OleRdr("STRADDRESS"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "VIEWADDRESS", OleRdr("VIEWADDRESS"))
                        ' The stored zip code is shown split as 3-3, so a value of 123456 becomes
                        ' 123-456.
                        fGrid.SetData(fGrid.Rows.Count - 1, "ZIPCODE", Strings.Left(OleRdr("ZIPCODE"), 3) & "-" & Strings.Right(OleRdr("ZIPCODE"), 3))
                    End While
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            ' The shared reader may already be closed or never set, so it is closed only when it
            ' is still open.
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub fmFindAddr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitGrid()
    End Sub
    Private Sub InitGrid()
        fGrid.Rows.Count = 1
    End Sub

    Private Sub fGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick
        ' A double-click goes through the same row check as the select button.
        btnSelect_Click(sender, e)
    End Sub

    Private Sub fGrid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' The Enter key is marked handled so the grid does not also act on it before the
            ' selection runs.
            e.Handled = True
            btnSelect_Click(sender, e)
        End If
    End Sub

    Private Sub txtFindKey_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFindKey.GotFocus
        txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtFindKey_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFindKey.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Enter in the search box starts the search, and the key is marked handled so the text
            ' box does not also process it.
            e.Handled = True
            btnStartFind_Click(sender, e)
        End If
    End Sub

    Private Sub txtFindKey_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFindKey.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub
End Class
