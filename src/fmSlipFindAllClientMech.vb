''' <summary>
''' Lets the user look up a sales client by part of its name, its exact client code or its exact
''' business number, and hands the chosen record back through shared receive values. FindClient
''' builds and runs the query, fills the grid with one row per record and returns the number of
''' matches. The Find button, Enter in the search box and form load all run the search through it.
''' On load a key passed in by the caller is searched, and exactly one match is copied out and the
''' form closed at once. Otherwise the user picks a row by button, Enter or double-click, which
''' copies it out and disposes the form, while Exit resets the receive values before disposing.
''' </summary>
Public Class fmSlipFindAllClientMech
    Private Sub btnFind_Click(sender As System.Object, e As System.EventArgs) Handles btnFind.Click

        ' Clears earlier results before validating, so an empty key also leaves an empty grid.
        InitGrid()

        ' Writing the trimmed text back into the box means the blank check below treats input of
        ' only spaces as empty.
        txtClientName.Text = txtClientName.Text.Trim

        If txtClientName.Text = "" Then
            MessageBox.Show("검색할 회사명 또는 업체코드 또는 사업자번호 가 없습니다." & vbCrLf & vbCrLf & "* 회사명은 일부만 입력해도 검색됨" & vbCrLf & "* 업체코드 또는 사업자번호는 전체를 입력하여야함", "검색키오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtClientName.Focus()
            Exit Sub
        End If

        ' 거래처 찾기
        FindClient(txtClientName.Text)

        ' After FindClient the grid holds the first row plus one row per match, so a count of 1
        ' means nothing was found and there is nothing to focus.
        If Not fGrid.Rows.Count > 1 Then
            Exit Sub
        End If

        ' With focus in the grid, Enter goes straight to selection through fGrid_KeyPress.
        fGrid.Focus()

    End Sub  
    ''' <summary>
    ''' 거래처 찾기
    ''' </summary>
    ''' <param name="fKey">검색 키 (거래처명 또는 업체코드 또는 사업자번호)</param>
    ''' <returns>검색된 거래처수</returns>
    ''' <remarks></remarks>
    Private Function FindClient(ByVal fKey As String) As Integer

        Dim fRecordCount As Integer = 0

        ' 키가 없을 경우 검색 안함
        If fKey.Trim = "" Then
            ' A blank key returns 0, the same result as no match, without querying or showing a
            ' message.
            Return 0
        End If

        Dim fQuery As String
        Dim fResult As Integer

        fQuery = ""
        ' The key is trimmed and each single quote doubled before it goes inside the string
        ' literals, so a name like O'Neil stays one literal. The name matches as a substring
        ' through LIKE '%key%', while client code and business number must match exactly, and rows
        ' come back ordered by client code.
        fQuery = "         select                                                          " + vbCrLf
        fQuery = fQuery + "   [매출처code].업체code                                        " + vbCrLf
        fQuery = fQuery + "	, 업체명                                                       " + vbCrLf
        fQuery = fQuery + "	, 담당                                                         " + vbCrLf
        fQuery = fQuery + "	, 출고정지                                                     " + vbCrLf
        fQuery = fQuery + "	, 영업형태                                                     " + vbCrLf
        fQuery = fQuery + "	, 할인율                                                       " + vbCrLf
        fQuery = fQuery + "	, [vat (%)] as 부가세                                          " + vbCrLf
        fQuery = fQuery + "	, 대표자                                                       " + vbCrLf
        fQuery = fQuery + "	, 사업자번호                                                   " + vbCrLf
        fQuery = fQuery + "	, 주소                                                         " + vbCrLf
        fQuery = fQuery + "	, 업태                                                         " + vbCrLf
        fQuery = fQuery + "	, 종목                                                         " + vbCrLf
        fQuery = fQuery + "	, 주민번호                                                     " + vbCrLf
        fQuery = fQuery + "	, 전화                                                         " + vbCrLf
        fQuery = fQuery + "	, 팩스                                                         " + vbCrLf
        fQuery = fQuery + "	, 수금일                                                       " + vbCrLf
        fQuery = fQuery + "	, 수금조건                                                     " + vbCrLf
        fQuery = fQuery + "	, 거래여부                                                     " + vbCrLf
        fQuery = fQuery + "	, 더존code                                                     " + vbCrLf
        fQuery = fQuery + "	, 더존code                                                     " + vbCrLf
        fQuery = fQuery + "	, [t_logis_Info].배송지                                        " + vbCrLf
        fQuery = fQuery + "from                                                            " + vbCrLf
        ' The left join keeps clients that have no t_logis_Info row, and their 배송지 comes back
        ' null.
        fQuery = fQuery + "	  매출처code left join t_logis_Info                            " + vbCrLf
        fQuery = fQuery + "	  on [매출처code].업체code = [t_logis_Info].업체code           " + vbCrLf
        fQuery = fQuery + "where                                                           " + vbCrLf
        fQuery = fQuery + "	  [매출처code].업체명 LIKE '%" + Replace(Trim(fKey), "'", "''") + "%'              " + vbCrLf
        fQuery = fQuery + "	  or                                                           " + vbCrLf
        fQuery = fQuery + "	  [매출처code].업체code = '" + Replace(Trim(fKey), "'", "''") + "'                 " + vbCrLf
        fQuery = fQuery + "	  or                                                           " + vbCrLf
        fQuery = fQuery + "	  사업자번호 = '" + Replace(Trim(fKey), "'", "''") + "'                            " + vbCrLf
        fQuery = fQuery + "order by                                                        " + vbCrLf
        fQuery = fQuery + "	  [매출처code].업체code                                        " + vbCrLf

        Try
            ' SQL Query 실행
            fResult = RunQrySelect(fQuery, OleRdr)

            If fResult = 0 Then
                OleRdr.Close()
                MessageBox.Show("미등록 업체 입니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            ElseIf fResult = 1 Then
                ' Resets the grid again so only this query's rows follow the first row.
                InitGrid()
                Do While OleRdr.Read
                    fGrid.Rows.Add()
                    ' Each field is written by column key into the row just added, at index
                    ' Rows.Count - 1.
                    fGrid.SetData(fGrid.Rows.Count - 1, "업체code", OleRdr("업체code"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "업체명", OleRdr("업체명"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "담당", OleRdr("담당"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "출고정지", OleRdr("출고정지"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "영업형태", OleRdr("영업형태"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "할인율", OleRdr("할인율"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "부가세", OleRdr("부가세"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "대표자", OleRdr("대표자"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "전화", OleRdr("전화"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "팩스", OleRdr("팩스"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "거래여부", OleRdr("거래여부"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "수금일", OleRdr("수금일"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "수금조건", OleRdr("수금조건"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "더존code", OleRdr("더존code"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "사업자번호", OleRdr("사업자번호"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "주소", OleRdr("주소"))
                    fGrid.SetData(fGrid.Rows.Count - 1, "배송지", OleRdr("배송지"))
                Loop
                OleRdr.Close()

                fGrid.Focus()

                ' Column sizing runs only after every row is loaded, so widths fit the longest
                ' value.
                fGrid.AutoSizeCols()

                GridNumbering(fGrid)
                ' Each record appends a row and fills it, so n records leave Rows.Count at 1 + n
                ' and this returns n. For example, 3 records give 4 rows and a result of 3.
                Return fGrid.Rows.Count - 1

            ElseIf fResult = -1 Then
                OleRdr.Close()
                MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            Else
                OleRdr.Close()
                MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End If

        Catch ex As Exception
            ' On an exception a generic failure message is shown, then the exception text. The
            ' function then ends without a Return, so the caller gets VB's default of 0, the same
            ' as no match.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)


        End Try

    End Function
    Private Sub InitGrid()
        ' Setting Rows.Count to 1 drops every data row and keeps only the first row, which the
        ' rest of the form treats as the header. Match counts are Rows.Count - 1, and selection
        ' needs RowSel >= 1.
        fGrid.Rows.Count = 1
    End Sub
    Private Sub fmSlipFindClient_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F3 anywhere on the form is marked handled and passed to the Label2 click handler.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Call Label2_Click(sender, e)
        End If
    End Sub
    Private Sub fmSlipFindClient_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub
    ''' <summary>
    ''' 폼 로드 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>0 : 검색 결과 없음 . 1 이상 : 검색 결과 있고. 검색수 혹은 현재 행</remarks>
    Private Sub fmSlipFindClient_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        InitGrid()

        ' Pre-fills the search box with the key a caller left in the shared send value. An empty
        ' key opens the form with an empty grid and runs no search.
        txtClientName.Text = LightERP.SendValue1

        If SendValue1 = "" Then
            Exit Sub
        End If

        Dim fResult As Integer

        fResult = FindClient(SendValue1)

        ' Failure (-1) and no result (0, which covers a blank key and a caught exception) both
        ' reset the receive values, so the caller gets nothing.
        If fResult = -1 Then
            InitReciveValue()
        ElseIf fResult = 0 Then
            InitReciveValue()
        ElseIf fResult = 1 Then
            ' Exactly one match is taken without asking: its row is copied out and the form is
            ' disposed during load. More than one match leaves the form open for the user to
            ' choose.
            SetReciveValue()
            Me.Dispose()
        ElseIf fResult > 1 Then

        End If

    End Sub
    ''' <summary>
    ''' 선택된 자료의 값을 설정
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetReciveValue()
        ' 받는 값 초기화
        InitReciveValue()

        ReciveValue1 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체code")), "", fGrid.GetData(fGrid.RowSel, "업체code"))
        ReciveValue2 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체명")), "", fGrid.GetData(fGrid.RowSel, "업체명"))
        ReciveValue3 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "담당")), "", fGrid.GetData(fGrid.RowSel, "담당"))
        ReciveValue4 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "출고정지")), "", fGrid.GetData(fGrid.RowSel, "출고정지"))
        ReciveValue5 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "영업형태")), "", fGrid.GetData(fGrid.RowSel, "영업형태"))
        ReciveValue6 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "할인율")), "", fGrid.GetData(fGrid.RowSel, "할인율"))
        ReciveValue7 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "부가세")), "", fGrid.GetData(fGrid.RowSel, "부가세"))
        ReciveValue8 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "대표자")), "", fGrid.GetData(fGrid.RowSel, "대표자"))
        ReciveValue9 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "전화")), "", fGrid.GetData(fGrid.RowSel, "전화"))
        ReciveValueA = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "팩스")), "", fGrid.GetData(fGrid.RowSel, "팩스"))
        ReciveValueB = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "거래여부")), "", fGrid.GetData(fGrid.RowSel, "거래여부"))
        ReciveValueC = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "수금일")), "", fGrid.GetData(fGrid.RowSel, "수금일"))
        ReciveValueD = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "수금조건")), "", fGrid.GetData(fGrid.RowSel, "수금조건"))
        ReciveValueE = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "주소")), "", fGrid.GetData(fGrid.RowSel, "주소"))
        ReciveValueF = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "배송지")), "", fGrid.GetData(fGrid.RowSel, "배송지"))

    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Cancelling resets the receive values before closing, so the caller sees nothing
        ' selected.
        InitReciveValue()
        Me.Dispose()
    End Sub
    Private Sub fGrid_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        ' Enter (character 13) in the grid acts like the Select button.
        If e.KeyChar = Chr(13) Then
            Call btnSelect_Click(sender, e)
          
        End If
    End Sub
    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnSelect.Click

        Try
            ' Row 0 is the header, so a selection there returns early and keeps the form open. A
            ' data row is copied out and the form closes; this also happens after a copy error,
            ' which leaves the receive values reset.
            If fGrid.RowSel >= 1 Then
                SetReciveValue()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            InitReciveValue()
            MessageBox.Show(ex.Message, "선택 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Me.Dispose()

    End Sub
    Private Sub fGrid_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        
    End Sub
    Private Sub fmSlipFindClient_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Each record has its own row under the header, so more than 2 rows means at least two
        ' matches, where the user has to choose in the grid.
        If fGrid.Rows.Count > 2 Then
            fGrid.Focus()
        End If
    End Sub
    Private Sub txtClientName_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress
        ' Enter in the search box runs the search, and marking the key handled keeps it from
        ' reaching the text box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnFind_Click(sender, e)
        End If
    End Sub
End Class
