''' <summary>
''' A lookup dialog that searches the client table by partial name, exact client code or exact
''' business number, lists the matches in fGrid and returns the chosen row through the shared
''' ReciveValue fields. On load it searches with SendValue1, and when exactly one row matches it
''' fills the return values and closes without user input. Otherwise the user searches with the Find
''' button or Enter in the text box. A row is picked with the Select button, Enter in the grid or a
''' double click, while Exit clears the return values before closing. InitGrid keeps one fixed row,
''' so data rows start at index 1.
''' </summary>
Public Class fmSlipFindAllClientNorravia

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The grid is cleared before the key is checked, so an empty key still removes the results
        ' of the previous search.
        Call InitGrid()

        ' The trimmed text is written back so the box shows exactly the key that is searched.
        txtClientName.Text = txtClientName.Text.Trim()
        If txtClientName.Text = "" Then
            MessageBox.Show("검색할 회사명 또는 업체코드 또는 사업자번호 가 없습니다." & vbNewLine & vbNewLine & _
                            "* 회사명은 일부만 입력해도 검색됨" & vbNewLine & _
                            "* 업체코드 또는 사업자번호는 전체를 입력하여야함", "검색키오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtClientName.Focus()
            Exit Sub
        End If

        Call FindClient(txtClientName.Text)

        ' A count above 1 means at least one data row besides the fixed row. Focus then moves to
        ' the grid so Enter selects a row.
        If fGrid.Rows.Count > 1 Then
            fGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of data rows loaded. It returns 0 for an empty key or no match, and -1
    ''' when the query reports failure. Load branches on these values. After an exception the result
    ''' stays 0, so Load treats it like no match.
    ''' </summary>
    Private Function FindClient(ByVal fKey As String) As Integer
        FindClient = 0

        ' A key of only spaces returns 0 without running a query.
        If fKey.Trim() = "" Then Exit Function

        Dim SqlStr As String
        SqlStr = ""
        SqlStr = "         select                         " & vbNewLine
        SqlStr += "   업체코드                    " & vbNewLine
        SqlStr += "	, 업체명                      " & vbNewLine
        SqlStr += "	, 사업자번호                  " & vbNewLine
        SqlStr += "	, 주소                        " & vbNewLine
        SqlStr += "	, 대표자                      " & vbNewLine
        SqlStr += "	, 담당자                      " & vbNewLine
        SqlStr += "	, 전화번호                    " & vbNewLine
        SqlStr += "	, FAX                         " & vbNewLine
        SqlStr += "	, 결제코드                    " & vbNewLine
        SqlStr += "	, 결제일자                    " & vbNewLine
        SqlStr += "	, 부가세                      " & vbNewLine
        SqlStr += "	, 계속거래                    " & vbNewLine
        SqlStr += "	, 더존코드                    " & vbNewLine
        SqlStr += "from                           " & vbNewLine
        SqlStr += "	  업체코드                    " & vbNewLine
        SqlStr += "where                          " & vbNewLine
        ' Single quotes are doubled so a key such as O'Neil stays inside the SQL literal. The
        ' three conditions are joined with OR: the name matches anywhere as a substring, but code
        ' and business number must match in full. For example, key "12" finds every name
        ' containing 12 but only the client whose code is exactly "12".
        SqlStr += "	  업체명 LIKE '%" + Replace(Trim$(fKey), "'", "''") + "%'     " & vbNewLine
        SqlStr += "	  or                                     " & vbNewLine
        SqlStr += "	  업체코드   = '" + Replace(Trim$(fKey), "'", "''") + "'      " & vbNewLine
        SqlStr += "	  or                                     " & vbNewLine
        SqlStr += "	  사업자번호 = '" + Replace(Trim$(fKey), "'", "''") + "'      " & vbNewLine
        SqlStr += "order by                                  " & vbNewLine
        SqlStr += "	  업체코드                               " & vbNewLine


        Try

            ' Return 0 means no rows, 1 means rows are ready to read, and -1 or any other value is
            ' reported as a failure. The shared OleRdr reader is closed on every branch.
            Select Case RunQrySelect(SqlStr, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("미등록 업체 입니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FindClient = 0
                Case 1
                    ' The grid is reset again so no rows from an earlier search remain above the
                    ' new ones.
                    Call InitGrid()

                    Do Until OleRdr.Read = False
                        ' Each Read appends one row, and Rows.Count - 1 addresses that new row.
                        ' Cells are set by column key, so the grid must define columns with these
                        ' exact names.
                        fGrid.Rows.Add()
                        fGrid.SetData(fGrid.Rows.Count - 1, "업체코드", (OleRdr.Item("업체코드")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "업체명", (OleRdr.Item("업체명")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "사업자번호", (OleRdr.Item("사업자번호")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "주소", (OleRdr.Item("주소")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "대표자", (OleRdr.Item("대표자")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "담당자", (OleRdr.Item("담당자")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "전화번호", (OleRdr.Item("전화번호")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "FAX", (OleRdr.Item("FAX")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "결제코드", (OleRdr.Item("결제코드")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "결제일자", (OleRdr.Item("결제일자")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "부가세", (OleRdr.Item("부가세")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "계속거래", (OleRdr.Item("계속거래")))
                        fGrid.SetData(fGrid.Rows.Count - 1, "더존코드", (OleRdr.Item("더존코드")))
                    Loop

                    OleRdr.Close()

                    fGrid.Focus()
                    fGrid.AutoSizeCols()
                    Call GridNumbering(fGrid)

                    ' The fixed row is excluded: three matches give Rows.Count 4, so the function
                    ' returns 3.
                    FindClient = fGrid.Rows.Count - 1

                Case -1
                    FindClient = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    FindClient = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

        Catch ex As Exception
            ' The generic failure message is followed by the exception text. The return value is
            ' left at 0.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Sub InitGrid()
        ' Setting Rows.Count to 1 drops every data row and keeps only the fixed row.
        fGrid.Rows.Count = 1
    End Sub

    Private Sub fmSlipFindClient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Call Label2_Click(sender, e)
        End If
    End Sub

    Private Sub fmSlipFindClient_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub SetReciveValue()

        Call InitReciveValue()
        ' Each value is read from the selected row, and Nothing or DBNull becomes "". IIf
        ' evaluates both branches, so GetData is called for the cell in either case.
        ReciveValue1 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체코드")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "업체코드")), "", fGrid.GetData(fGrid.RowSel, "업체코드"))
        ReciveValue2 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체명")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "업체명")), "", fGrid.GetData(fGrid.RowSel, "업체명"))
        ReciveValue3 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "사업자번호")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "사업자번호")), "", fGrid.GetData(fGrid.RowSel, "사업자번호"))
        ReciveValue4 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "주소")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "주소")), "", fGrid.GetData(fGrid.RowSel, "주소"))
        ReciveValue5 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "대표자")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "대표자")), "", fGrid.GetData(fGrid.RowSel, "대표자"))
        ReciveValue6 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "담당자")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "담당자")), "", fGrid.GetData(fGrid.RowSel, "담당자"))
        ReciveValue7 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "전화번호")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "전화번호")), "", fGrid.GetData(fGrid.RowSel, "전화번호"))
        ReciveValue8 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "FAX")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "FAX")), "", fGrid.GetData(fGrid.RowSel, "FAX"))
        ReciveValue9 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "결제코드")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "결제코드")), "", fGrid.GetData(fGrid.RowSel, "결제코드"))
        ReciveValueA = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "결제일자")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "결제일자")), "", fGrid.GetData(fGrid.RowSel, "결제일자"))
        ReciveValueB = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "부가세")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "부가세")), "", fGrid.GetData(fGrid.RowSel, "부가세"))
        ReciveValueC = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "계속거래")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "계속거래")), "", fGrid.GetData(fGrid.RowSel, "계속거래"))
        ReciveValueD = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "더존코드")) = True OrElse IsDBNull(fGrid.GetData(fGrid.RowSel, "더존코드")), "", fGrid.GetData(fGrid.RowSel, "더존코드"))

    End Sub

    Private Sub fmSlipFindClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitGrid()

        ' SendValue1 carries the caller's search key and prefills the box, so the user can refine
        ' it if the automatic search finds nothing.
        txtClientName.Text = SendValue1

        If SendValue1 <> "" Then
            ' Exactly one match fills the return values and disposes the form during Load. Several
            ' matches leave the list open for the user. On -1 or 0 the return values are cleared
            ' and the dialog stays open.
            Select Case FindClient(SendValue1)
                Case -1
                    Call InitReciveValue()
                Case 0
                    Call InitReciveValue()
                Case 1
                    Call SetReciveValue()
                    Me.Dispose()
                Case Is > 1
                Case Else
            End Select
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub fGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        ' Enter in the grid selects the current row just as the Select button does.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Call btnSelect_Click(sender, e)
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Try
            ' RowSel below 1 means the fixed row or no row. Exit Sub also skips Dispose, so the
            ' dialog stays open and the return values are unchanged.
            If fGrid.RowSel < 1 Then Exit Sub
            Call SetReciveValue()
        Catch ex As Exception
            ' On an exception the return values are cleared, but the form still closes below.
            Call InitReciveValue()
            MessageBox.Show(ex.Message)
        End Try

        ' Disposing closes the dialog, after which the caller reads the ReciveValue fields.
        Me.Dispose()
    End Sub

    Private Sub fGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
    End Sub

    Private Sub fmSlipFindClient_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' More than two rows means at least two matches. The single-match case never reaches Shown
        ' because Load has already disposed the form.
        If fGrid.Rows.Count > 2 Then
            fGrid.Focus()
        End If

    End Sub

    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' The key is marked handled so the text box does not process Enter itself before the
            ' search runs.
            e.Handled = True
            Call btnFind_Click(sender, e)
        End If
    End Sub

End Class
