' Client lookup dialog: a key typed in the text box, or passed in through SendValue1 on load, is
' matched against the client table by partial company name or by exact company code or business
' number, and the matches fill the grid. Choosing a row by button, Enter or double-click copies
' its thirteen columns into ReciveValue1 through ReciveValueD and disposes the form, so the caller
' reads the choice from those shared values. Exit, an empty or failed lookup on load, or a row
' with a non-empty 계속거래 value leave those values cleared through InitReciveValue. On load a single
' match is taken at once without the user picking.
Imports C1.Win.C1FlexGrid

Public Class fmSlipFindClientNorravia

    ''' <summary>
    ''' The grid is emptied before the key is checked, so a blank key also clears results from an
    ''' earlier search.
    ''' </summary>
    Private Sub btnFind_Click(sender As System.Object, e As System.EventArgs) Handles btnFind.Click

        '1. 그리드 초기화
        Call InitGrid()

        '2. 검색조건 검사
        txtClientName.Text = txtClientName.Text.Trim

        ' Trimming first means a key of only spaces is treated as blank.
        If txtClientName.Text = "" Then
            MessageBox.Show("검색할 회사명 또는 업체코드 또는 사업자번호 가 없습니다." & vbNewLine & vbNewLine & _
                            "* 회사명은 일부만 입력해도 검색됨" & vbNewLine & _
                            "* 업체코드 또는 사업자번호는 전체를 입력하여야함", _
                            "검색키오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call txtClientName.Focus()
        Else
            '3. 검색
            Call FindClient(txtClientName.Text)

            ' Row 0 is the header, so a count above 1 means at least one client came back.
            If fGrid.Rows.Count > 1 Then
                Call fGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of data rows loaded, 0 for a blank key or no match, and -1 when the query
    ''' reports failure; when an exception is caught the result stays 0. fmSlipFindClient_Load uses
    ''' these values to decide whether to select automatically.
    ''' </summary>
    Private Function FindClient(ByVal fKey As String) As Integer

        FindClient = 0

        If fKey.Trim = "" Then Exit Function

        Dim mQry As String = ""
        ' The key is trimmed and each single quote doubled before it goes inside the quoted
        ' literals, so ab'c is written as ab''c. The name matches anywhere through LIKE '%key%',
        ' while code and business number must match exactly. Column names here must match those
        ' used with SetData and GetData below.
        mQry = "" _
             & "         select                         " & vbNewLine _
             & "   업체코드                    " & vbNewLine _
             & "	, 업체명                      " & vbNewLine _
             & "	, 사업자번호                  " & vbNewLine _
             & "	, 주소                        " & vbNewLine _
             & "	, 대표자                      " & vbNewLine _
             & "	, 담당자                      " & vbNewLine _
             & "	, 전화번호                    " & vbNewLine _
             & "	, FAX                         " & vbNewLine _
             & "	, 결제코드                    " & vbNewLine _
             & "	, 결제일자                    " & vbNewLine _
             & "	, 부가세                      " & vbNewLine _
             & "	, 계속거래                    " & vbNewLine _
             & "	, 더존코드                    " & vbNewLine _
             & "from                           " & vbNewLine _
             & "	  업체코드                    " & vbNewLine _
             & "where                          " & vbNewLine _
             & "	  업체명 LIKE '%" & Replace(Trim(fKey), "'", "''") & "%'     " & vbNewLine _
             & "	  or                                     " & vbNewLine _
             & "	  업체코드   = '" & Replace(Trim(fKey), "'", "''") & "'      " & vbNewLine _
             & "	  or                                     " & vbNewLine _
             & "	  사업자번호 = '" & Replace(Trim(fKey), "'", "''") & "'      " & vbNewLine _
             & "order by                                  " & vbNewLine _
             & "	  업체코드                               " & vbNewLine

        Try

            ' RunQrySelect is handled as returning 0 for no rows, 1 with OleRdr open on the
            ' result, and any other value as failure; each branch closes OleRdr itself.
            Select Case RunQrySelect(mQry, OleRdr)

                Case Is = 0
                    OleRdr.Close()

                    MessageBox.Show("미등록 업체 입니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    FindClient = 0

                Case Is = 1
                    Call InitGrid()
                    Do While OleRdr.Read
                        ' Each record appends a row, and the new last row, Rows.Count - 1,
                        ' receives the record's columns by column name.
                        fGrid.Rows.Add()

                        fGrid.SetData(fGrid.Rows.Count - 1, "업체코드", OleRdr.Item("업체코드"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "업체명", OleRdr.Item("업체명"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "사업자번호", OleRdr.Item("사업자번호"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "주소", OleRdr.Item("주소"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "대표자", OleRdr.Item("대표자"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "담당자", OleRdr.Item("담당자"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "전화번호", OleRdr.Item("전화번호"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "FAX", OleRdr.Item("FAX"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "결제코드", OleRdr.Item("결제코드"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "결제일자", OleRdr.Item("결제일자"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "부가세", OleRdr.Item("부가세"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "계속거래", OleRdr.Item("계속거래"))
                        fGrid.SetData(fGrid.Rows.Count - 1, "더존코드", OleRdr.Item("더존코드"))
                    Loop

                    OleRdr.Close()

                    fGrid.Focus()
                    fGrid.AutoSizeCols()
                    Call GridNumbering(fGrid)

                    ' Rows.Count includes the header row, so three records give Rows.Count 4 and a
                    ' result of 3.
                    FindClient = fGrid.Rows.Count() - 1

                Case Is = -1

                    FindClient = -1
                    OleRdr.Close()

                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Case Else

                    FindClient = -1
                    OleRdr.Close()

                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Select

        Catch ex As Exception
            ' The generic message is followed by the exception's own text.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Sub InitGrid()
        ' Row 0 is kept as the header; setting the count to 1 drops every data row.
        fGrid.Rows.Count = 1
    End Sub

    Private Sub fmSlipFindClient_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F3 is marked handled and passed to the Label2 click handler.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            Call Label2_Click(sender, e)
        End If
    End Sub

    Private Sub fmSlipFindClient_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress


    End Sub

    ''' <summary>
    ''' Copies the selected row into the shared values. IIf evaluates both of its arguments, so each
    ''' cell is read twice, and an empty cell (Nothing) becomes an empty string.
    ''' </summary>
    Private Sub SetReciveValue()
        Call InitReciveValue()

        ReciveValue1 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체코드")), "", fGrid.GetData(fGrid.RowSel, "업체코드"))
        ReciveValue2 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "업체명")), "", fGrid.GetData(fGrid.RowSel, "업체명"))
        ReciveValue3 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "사업자번호")), "", fGrid.GetData(fGrid.RowSel, "사업자번호"))
        ReciveValue4 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "주소")), "", fGrid.GetData(fGrid.RowSel, "주소"))
        ReciveValue5 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "대표자")), "", fGrid.GetData(fGrid.RowSel, "대표자"))
        ReciveValue6 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "담당자")), "", fGrid.GetData(fGrid.RowSel, "담당자"))
        ReciveValue7 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "전화번호")), "", fGrid.GetData(fGrid.RowSel, "전화번호"))
        ReciveValue8 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "FAX")), "", fGrid.GetData(fGrid.RowSel, "FAX"))
        ReciveValue9 = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "결제코드")), "", fGrid.GetData(fGrid.RowSel, "결제코드"))
        ReciveValueA = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "결제일자")), "", fGrid.GetData(fGrid.RowSel, "결제일자"))
        ReciveValueB = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "부가세")), "", fGrid.GetData(fGrid.RowSel, "부가세"))
        ReciveValueC = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "계속거래")), "", fGrid.GetData(fGrid.RowSel, "계속거래"))
        ReciveValueD = IIf(IsNothing(fGrid.GetData(fGrid.RowSel, "더존코드")), "", fGrid.GetData(fGrid.RowSel, "더존코드"))

        ' Any non-empty 계속거래 value blocks the selection: the user sees a warning naming the
        ' company and every value is cleared again, though btnSelect_Click still closes the form
        ' afterwards.
        If ReciveValueC <> "" Then
            MessageBox.Show(">>>  " & ReciveValue2 & "  <<<" & vbNewLine & vbNewLine & _
                            "위 업체는 거래중지 업체입니다." & vbNewLine & vbNewLine & _
                            "관리자에게 문의하세요.", _
                            "거래 제한", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call InitReciveValue()
        End If
    End Sub

    Private Sub fmSlipFindClient_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Call InitGrid()

        ' The key comes from SendValue1; when it is empty the form opens with an empty grid and no
        ' search.
        txtClientName.Text = SendValue1

        If SendValue1 <> "" Then
            ' Exactly one match is taken without user input: SetReciveValue copies the selected
            ' row and the form disposes during Load. Several matches leave the form open so the
            ' user can choose.
            Select Case FindClient(SendValue1)
                Case Is = -1    '실패
                    Call InitReciveValue()
                Case Is = 0     '미등록
                    Call InitReciveValue()
                Case Is = 1
                    Call SetReciveValue()
                    Me.Dispose()
                Case Is > 1
                    'do nothing;
            End Select
        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Clearing before closing leaves the caller with empty values.
        Call InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub fGrid_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fGrid.KeyPress
        ' Enter on the grid acts like the select button.
        If e.KeyChar = Chr(13) Then
            Call btnSelect_Click(sender, e)
        End If
    End Sub

    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnSelect.Click

        Try
            ' RowSel below 1 means the header or no row is selected, so nothing is copied and the
            ' form stays open.
            If fGrid.RowSel < 1 Then
                Exit Sub
            End If

            Call SetReciveValue()
        Catch ex As Exception
            Call InitReciveValue()
            MessageBox.Show(ex.Message, "선택 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Runs only when SetReciveValue completed; on an error the values are cleared and the
        ' dialog stays open.
        Me.Dispose()
    End Sub

    Private Sub fGrid_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles fGrid.MouseDoubleClick
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub Label2_Click(sender As Object, e As System.EventArgs) Handles Label2.Click


    End Sub

    Private Sub fmSlipFindClient_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' More than two rows means at least two data rows, so the grid takes focus for a choice;
        ' with fewer the focus is left where it is.
        If fGrid.Rows.Count > 2 Then
            Call fGrid.Focus()
        End If
    End Sub

    Private Sub txtClientName_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtClientName.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Enter runs the search, and marking it handled stops the text box from processing the
            ' key further.
            e.Handled = True
            Call btnFind_Click(sender, e)
        End If
    End Sub
End Class
