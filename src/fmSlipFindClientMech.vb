''' <summary>
''' Searches clients by part of the company name, an exact client code or an exact business number,
''' lists the matches in fGrid and hands the chosen row back through the shared ReciveValue
''' variables. On load the search box is filled from SendValue1 and searched at once; when that
''' search finds exactly one row, SetReciveValue runs and the form closes before the user does
''' anything. Otherwise the user searches with btnFind or Enter and picks a row with btnSelect,
''' Enter on the grid or a double-click, which all end in SetReciveValue followed by Dispose. Row 0
''' of fGrid is the header, so InitGrid truncates to one row and every row count is compared against
''' that header.
''' </summary>
Public Class fmSlipFindClientMech

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The grid is cleared before the key is checked, so an empty search also leaves an empty
        ' grid.
        Call InitGrid()

        ' The trimmed text is written back, so the box shows exactly the key that is searched.
        txtClientName.Text = txtClientName.Text.Trim

        If txtClientName.Text = "" Then

            MessageBox.Show("검색할 회사명 또는 업체코드 또는 사업자번호 가 없습니다." & vbNewLine & vbNewLine & _
                            "* 회사명은 일부만 입력해도 검색됨" & vbNewLine & _
                            "* 업체코드 또는 사업자번호는 전체를 입력하여야함", "검색키오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtClientName.Focus()
            Exit Sub
        End If

        Call FindClient(txtClientName.Text)

        ' Rows.Count includes the header row, so a count above 1 means at least one client was
        ' found.
        If fGrid.Rows.Count > 1 Then
            fGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of data rows loaded into fGrid. It returns 0 for an empty key or no
    ''' match, and -1 when RunQrySelect reports anything other than 0 or 1.
    ''' </summary>
    Private Function FindClient(ByVal fKey As String) As Integer
        Dim CCnt As Integer

        CCnt = 0

        ' This is the default result. The Catch block never changes it, so an exception also
        ' returns 0, and Load then treats it like "not found".
        FindClient = CCnt            '실패

        If fKey.Trim = "" Then
            Exit Function            'KEY 값 없음
        End If

        Dim qrystring As String = ""

        ' The left join keeps clients that have no t_logis_Info row, with an empty 배송지. A client
        ' with several t_logis_Info rows is listed once per row.
        qrystring = "         select                                                          " & vbCrLf
        qrystring = qrystring & "   [매출처code].업체code                                        " & vbCrLf
        qrystring = qrystring & "	, 업체명                                                       " & vbCrLf
        qrystring = qrystring & "	, 담당                                                         " & vbCrLf

        qrystring = qrystring & "	, 출고정지                                                     " & vbCrLf

        qrystring = qrystring & "	, 영업형태                                                     " & vbCrLf
        qrystring = qrystring & "	, 할인율                                                       " & vbCrLf
        qrystring = qrystring & "	, [vat (%)] as 부가세                                          " & vbCrLf
        qrystring = qrystring & "	, 대표자                                                       " & vbCrLf
        qrystring = qrystring & "	, 사업자번호                                                   " & vbCrLf
        qrystring = qrystring & "	, 주소                                                         " & vbCrLf
        qrystring = qrystring & "	, 업태                                                         " & vbCrLf
        qrystring = qrystring & "	, 종목                                                         " & vbCrLf
        qrystring = qrystring & "	, 주민번호                                                     " & vbCrLf
        qrystring = qrystring & "	, 전화                                                         " & vbCrLf
        qrystring = qrystring & "	, 팩스                                                         " & vbCrLf
        qrystring = qrystring & "	, 수금일                                                       " & vbCrLf
        qrystring = qrystring & "	, 수금조건                                                     " & vbCrLf

        qrystring = qrystring & "	, 거래여부                                                     " & vbCrLf

        qrystring = qrystring & "	, 더존code                                                     " & vbCrLf
        qrystring = qrystring & "	, 더존code                                                     " & vbCrLf
        qrystring = qrystring & "	, [t_logis_Info].배송지                                        " & vbCrLf

        qrystring = qrystring & "from                                                            " & vbCrLf

        qrystring = qrystring & "	  매출처code left join t_logis_Info                            " & vbCrLf
        qrystring = qrystring & "	  on [매출처code].업체code = [t_logis_Info].업체code           " & vbCrLf
        qrystring = qrystring & "where                                                           " & vbCrLf
        ' Doubling single quotes keeps the key inside the SQL literal, for example O'Neil becomes
        ' O''Neil. The name matches anywhere in 업체명, and % or _ typed in the key act as LIKE
        ' wildcards. Code and business number must match exactly.
        qrystring = qrystring & "	  [매출처code].업체명 LIKE '%" & Replace(Trim(fKey), "'", "''") & "%'              " & vbCrLf
        qrystring = qrystring & "	  or                                                           " & vbCrLf
        qrystring = qrystring & "	  [매출처code].업체code = '" & Replace(Trim(fKey), "'", "''") & "'                 " & vbCrLf
        qrystring = qrystring & "	  or                                                           " & vbCrLf
        qrystring = qrystring & "	  사업자번호 = '" & Replace(Trim(fKey), "'", "''") & "'                            " & vbCrLf
        qrystring = qrystring & "order by                                                        " & vbCrLf
        qrystring = qrystring & "	  [매출처code].업체code                                        " & vbCrLf


        Try


            ' A result of 1 means rows can be read from OleRdr and 0 means none were found; any
            ' other value is handled as a failure. The reader is closed in every branch.
            Select Case RunQrySelect(qrystring, OleRdr)

                Case 0
                    OleRdr.Close()
                    MessageBox.Show("미등록 업체 입니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FindClient = 0
                Case 1

                    Call InitGrid()

                    While OleRdr.Read

                        ' Rows.Add appends at the end, so Rows.Count - 1 is the new row's index.
                        ' Values are written by column key, so fGrid must have a column for each
                        ' key used here.
                        fGrid.Rows.Add()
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

                    End While

                    OleRdr.Close()
                    fGrid.Focus()
                    fGrid.AutoSizeCols()
                    GridNumbering(fGrid)
                    ' The header row is subtracted. For example, three matching clients give
                    ' Rows.Count 4 and a return value of 3.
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
            ' The generic message comes first and the exception text follows in a second box.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)

        End Try


    End Function
    Private Sub InitGrid()
        ' Setting the count to 1 drops every data row and keeps only the header row.
        fGrid.Rows.Count = 1
    End Sub

    Private Sub fmSlipFindClient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F3 is forwarded to Label2_Click, whose body is empty, so the key is consumed without any
        ' further effect.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Call Label2_Click(sender, e)
        End If
    End Sub

    Private Sub fmSlipFindClient_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub fmSlipFindClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitGrid()
        txtClientName.Text = SendValue1
        ' With no preset key the form simply waits for the user to search.
        If SendValue1 <> "" Then
            Dim tmpintFlag As Integer

            tmpintFlag = FindClient(SendValue1)
            Select Case tmpintFlag
                ' On failure or no match the return values are cleared and the form stays open,
                ' with the key left in the box.
                Case Is = -1
                    Call InitReciveValue()
                Case Is = 0
                    Call InitReciveValue()
                ' A single match is taken from whichever row fGrid.RowSel points to. Dispose is
                ' called inside Load, so the form closes without being shown.
                Case Is = 1
                    Call SetReciveValue()
                    Me.Dispose()
                ' With several matches nothing is chosen, and the user picks a row from the grid.
                Case Is > 1

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected row into ReciveValue1 to ReciveValueF, turning missing cells into "".
    ''' The values start cleared, so any field not assigned here stays cleared. 사업자번호 and 더존code are
    ''' shown in the grid but not copied.
    ''' </summary>
    Private Sub SetReciveValue()
        Call InitReciveValue()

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

        ' Any non-empty 출고정지 or 거래여부 value blocks the selection. For example, 출고정지 = "Y" shows the
        ' warning and clears every value. btnSelect still disposes the form afterwards, so the
        ' caller gets cleared values.
        If ReciveValue4 <> "" Or ReciveValueB <> "" Then

            MessageBox.Show(">>>  " & ReciveValue2 & "  <<<" & vbNewLine & vbNewLine & "위 업체는 출고정지 이거나 거래중지 업체입니다." & vbNewLine & vbNewLine & "관리자에게 문의하세요.", "출고/거래 제한", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call InitReciveValue()
        End If


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Clearing before closing tells the caller that nothing was chosen.
        Call InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub fGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        ' Enter (character 13) on the grid selects the current row, the same as the Select button.
        If e.KeyChar = Chr(13) Then
            Call btnSelect_Click(sender, e)
        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' RowSel 0 is the header row, and a negative value means no selection. In either case
            ' nothing is returned and the form stays open.
            If fGrid.RowSel < 1 Then Exit Sub
            Call SetReciveValue()
        Catch ex As Exception
            ' On an error the values are cleared and the form stays open, because the Exit Sub
            ' skips Dispose.
            Call InitReciveValue()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Dispose()
    End Sub

    Private Sub fGrid_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick
        ' A double-click takes the same path as the Select button, including the RowSel check.
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub


    Private Sub fmSlipFindClient_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

        ' The threshold is above 2 (header plus at least two matches) because a single match has
        ' already closed the form during Load.
        If fGrid.Rows.Count > 2 Then
            fGrid.Focus()
        End If


    End Sub

    Private Sub txtClientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Handled stops further processing of Enter in the text box before the search runs.
            e.Handled = True
            Call btnFind_Click(sender, e)
        End If
    End Sub
End Class
