Imports C1.Win.C1FlexGrid

''' <summary>
''' Item-lookup dialog: it searches the 품목코드 table by code or by name words, lists the hits in
''' fGrid, and hands the chosen row back through the shared ReciveValue1..F fields. SendValue1 seeds
''' the search when the form loads. Enter or a double-click on the grid accepts a row, and the Exit
''' button leaves through InitReciveValue.
''' </summary>
Public Class fmSlipFindGds

    ''' <summary>
    ''' Copies the grid's current row into ReciveValue1..C in column order. ReciveValueD..F are
    ''' always blanked. A row whose 단종여부 column holds any text is rejected: InitReciveValue runs and
    ''' a warning is shown, so no item is accepted.
    ''' </summary>
    Private Sub SetReciveValue()
        ReciveValue1 = fGrid(fGrid.Row, "품목코드")
        ReciveValue2 = fGrid(fGrid.Row, "품명")
        ReciveValue3 = fGrid(fGrid.Row, "단위")
        ReciveValue4 = fGrid(fGrid.Row, "계정")
        ReciveValue5 = fGrid(fGrid.Row, "그룹")
        ReciveValue6 = fGrid(fGrid.Row, "ITEM")
        ReciveValue7 = fGrid(fGrid.Row, "up")
        ReciveValue8 = fGrid(fGrid.Row, "pp")
        ReciveValue9 = fGrid(fGrid.Row, "생성일자")
        ReciveValueA = fGrid(fGrid.Row, "재고유무")
        ' 단종여부 can be Nothing in the grid, so it is mapped to "". The check below then compares
        ' strings only.
        ReciveValueB = IIf(IsNothing(fGrid(fGrid.Row, "단종여부")), "", fGrid(fGrid.Row, "단종여부"))
        ReciveValueC = fGrid(fGrid.Row, "포장수량")
        ReciveValueD = ""
        ReciveValueE = ""
        ReciveValueF = ""

        ' 단종여부가 설정되었거나 품목이 등록되지 않았으면 입력되지 않도록...
        If ReciveValueB <> "" Then
            InitReciveValue()
            MessageBox.Show("단종상품 이거나 미등록 상품입니다." & vbCrLf & vbCrLf & _
                            "관리자에게 문의하세요.", "검색 알림", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs the search once from SendValue1. With exactly one match, the row is accepted and the
    ''' form closes without being shown to the user. With several matches, the grid stays open for
    ''' the user to choose.
    ''' </summary>
    Private Sub fmSlipFindGds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim findCnt As Integer

        InitGrid()

        txtGdsName.Text = SendValue1
        '--< 품목을 검색하여 표시해 준다 >--
        If SendValue1 <> "" Then
            findCnt = FindGdsInfo(SendValue1, SendValue2)
            ' -1 and 0 both call InitReciveValue. Case Is > 1 does nothing here, which leaves the
            ' list on screen.
            Select Case findCnt
                Case -1
                    InitReciveValue()
                Case 0
                    InitReciveValue()
                Case 1 ' 해당 품목이 존재하는 경우...
                    SetReciveValue()
                    Me.Dispose()
                Case Is > 1
            End Select
        End If
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : FindGdsInfo
    ' Purpose   : 품목검색
    '---------------------------------------------------------------------------------------
    '
    Private Function FindGdsInfo(findGdsKey As String, findClientKey As String) As Integer
        Dim i As Integer
        Dim srchKeys() As String
        Dim strQry As String
        Dim findCnt As Integer


        FindGdsInfo = 0

        '--< 검색조건이 없으면 패스 >--
        If findGdsKey.Trim = "" Then
            Exit Function
        End If

        '--< 검색키에 있을 수 있는 SQL Meta 문자 전환 >--
        findGdsKey = Replace(findGdsKey, "%", "[%]")
        findGdsKey = Replace(findGdsKey, "'", "''")

        '--< 검색문자열 분리 >--
        srchKeys = Split(findGdsKey, " ")

        '--< 기본 쿼리문 생성 >--
        strQry = ""
        strQry = strQry & "SELECT                                                      " & vbCrLf
        strQry = strQry & "       품목코드                                             " & vbCrLf
        strQry = strQry & "     , 품명                                                 " & vbCrLf
        strQry = strQry & "     , ISNULL(단위,'')     AS 단위                          " & vbCrLf
        strQry = strQry & "     , ISNULL(계정,'')     AS 계정                          " & vbCrLf
        strQry = strQry & "     , ISNULL(그룹,'')     AS 그룹                          " & vbCrLf
        strQry = strQry & "     , ISNULL(ITEM,'')     AS ITEM                          " & vbCrLf
        strQry = strQry & "     , ISNULL([U/P],0)     AS up                            " & vbCrLf
        strQry = strQry & "     , ISNULL([P/P],0)     AS pp                            " & vbCrLf
        strQry = strQry & "     , ISNULL(생성일자,'') AS 생성일자                      " & vbCrLf
        strQry = strQry & "     , ISNULL(재고유무,'') AS 재고유무                      " & vbCrLf
        strQry = strQry & "     , ISNULL(단종여부,'') AS 단종여부                      " & vbCrLf
        strQry = strQry & "     , ISNULL(포장수량,'') AS 포장수량                      " & vbCrLf
        strQry = strQry & "FROM                                                        " & vbCrLf
        strQry = strQry & "     품목코드                                               " & vbCrLf
        strQry = strQry & "WHERE                                                       " & vbCrLf
        ' The whole key is matched against the code, so "abc 12" tests 품목코드 LIKE '%abc 12%'. The
        ' name part ANDs the words instead: 품명 LIKE '%abc%' AND 품명 LIKE '%12%'. A row matches if
        ' either side matches.
        strQry = strQry & "      ( ( 품목코드 LIKE '%" & findGdsKey & "%' )            " & vbCrLf
        strQry = strQry & "      OR                                                    " & vbCrLf
        strQry = strQry & "      (                                                     " & vbCrLf

        '--< 입력된 문자열을 통해 검색가능한 검색 조건 생성 >--
        For i = 0 To UBound(srchKeys)
            strQry = strQry & "       품명 LIKE '%" & srchKeys(i) & "%'        " & vbCrLf

            If i < UBound(srchKeys) Then
                strQry = strQry & "         AND                                        " & vbCrLf
            End If
        Next i

        strQry = strQry & "      )                                                     " & vbCrLf

        ' 단종 품목만 제외...

        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "True") = "True" Then
            strQry = strQry & "      ) AND (                                        " & vbCrLf
            strQry = strQry & "         단종여부 IS NULL                           " & vbCrLf
        End If

        strQry = strQry & "      )                                                     " & vbCrLf

        strQry = strQry & "ORDER BY                                                    " & vbCrLf
        strQry = strQry & "    품명 , 품목코드                                         " & vbCrLf

        Debug.Print(strQry)


        Try
            ' Only result 1 fills the grid. Every other result, including 0, closes OleRdr before
            ' leaving.
            Select Case RunQrySelect(strQry, OleRdr)
                Case 0
                    MessageBox.Show("검색 결과가 없습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    OleRdr.Close()
                    Exit Function
                Case 1

                    ' The grid is reset to its single header row, so earlier results are dropped
                    ' before the new rows are appended.
                    InitGrid()

                    While OleRdr.Read()
                        '--< 다음 로우 계속 진행 >--
                        fGrid.Rows.Add()

                        ' 데이터가 존재하면 화면에 표시...
                        fGrid.SetData(fGrid.Rows.Count - 1, "품목코드", OleRdr("품목코드"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "품명", OleRdr("품명"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "단위", OleRdr("단위"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "계정", OleRdr("계정"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "그룹", OleRdr("그룹"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "ITEM", OleRdr("ITEM"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "up", OleRdr("up"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "pp", OleRdr("pp"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "생성일자", OleRdr("생성일자"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "재고유무", OleRdr("재고유무"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "단종여부", OleRdr("단종여부"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "포장수량", OleRdr("포장수량"))
                    End While

                    OleRdr.Close()

                    fGrid.Focus()
                    fGrid.AutoSizeCols()
                    GridNumbering(fGrid)

                    ' Row 0 is the header, so Rows.Count - 1 is the number of rows read. For
                    ' example, 3 records give Rows.Count = 4 and a return value of 3.
                    Return fGrid.Rows.Count - 1

                Case -1
                    FindGdsInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                Case Else
                    FindGdsInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
            End Select
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            Exit Function
        End Try

    End Function

    Private Sub fmSlipFindGds_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F3 is marked handled and passed to Label2_Click.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Label2_Click(sender, e)
        End If

    End Sub

    Private Sub fmSlipFindGds_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

    End Sub

    Private Sub fmSlipFindGds_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Rows.Count > 2 means at least two data rows under the header. Only then does focus move
        ' to the grid.
        If fGrid.Rows.Count > 2 Then fGrid.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' InitReciveValue runs before the form is disposed, the same call used on the other paths
        ' where no item is accepted.
        InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The trimmed text is written back into the box, so a key made only of spaces counts as
        ' empty and shows the warning instead of searching.
        txtGdsName.Text = Trim(txtGdsName.Text)
        If txtGdsName.Text <> "" Then ' 검색어가 존재하는 경우...
            '--< 품목을 검색하여 표시해 준다 >--
            FindGdsInfo(txtGdsName.Text, SendValue2)
        Else
            MessageBox.Show("검색할 품목명 또는 코드를 입력하세요.", "검색키 입력 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtGdsName.Focus()
        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' Row 0 is the header, so RowSel < 1 means no data row is selected. The sub returns
            ' early and the dialog stays open.
            If fGrid.RowSel < 1 Then
                Exit Sub    ' 선택없이 다이어로그 종료하려면,,,
            End If

            ' Any exception raised while reading the row is caught and ignored. Execution then
            ' falls through to Dispose, so the form still closes.
            SetReciveValue()
        Catch ex As Exception

        End Try

        Me.Dispose()

    End Sub

    Private Sub Label2_Click(sender As Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub InitGrid()
        ' Leaves only the header row; every data row is removed.
        fGrid.Rows.Count = 1
    End Sub

    Private Sub txtGdsName_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGdsName.KeyPress
        ' Enter (character 13) runs a search, and the key is marked handled.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnFind_Click(sender, e)
        End If
    End Sub

    Private Sub fGrid_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        ' Enter on the grid behaves like the Select button.
        If e.KeyChar = Chr(13) Then btnSelect_Click(sender, e)
    End Sub

    Private Sub fGrid_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick
        btnSelect_Click(sender, e)
    End Sub
End Class
