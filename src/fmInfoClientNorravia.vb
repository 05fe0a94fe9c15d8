' Lists every row of TBL_CLIENT in the fGrid grid and edits one client at a time in the text boxes
' and two combo boxes beside it. On load, the grid is shaped, the DataTable tbl is given matching
' columns, the query result is copied into tbl and bound, and the boxes are cleared. Choosing a
' grid row copies its values into the boxes. An empty lblClientCode marks a new client, so saving
' builds an INSERT batch, while a filled one builds an UPDATE keyed on that code. After a
' successful save the grid row is rewritten from the boxes rather than reloaded, and the boxes are
' cleared again. The numeric deal type and status are kept in hidden grid columns, and their
' values double as the combo box indexes.
Imports C1.Win.C1FlexGrid

Public Class fmInfoClientNorravia
    ''' <summary>
    ''' Backing table for the grid. Its column order is the order of the values added per row in
    ''' LoadDataToGrid and of the grid columns named in InitGrid, so all three must change together.
    ''' </summary>
    Dim tbl As New DataTable("tbl")
    ''' <summary>
    ''' Running row counter used only while LoadDataToGrid reads rows; it becomes the CNT of each
    ''' row, starting at 1.
    ''' </summary>
    Dim lpCnt As Integer

    ''' <summary>
    ''' Paints the status text cell with the CRITICAL1 style when the hidden numeric status in the
    ''' same row is 1. Header rows and fixed columns are left to the default drawing.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Exit Sub
        ' Any failure while reading or comparing the hidden value is swallowed, so that cell keeps
        ' its normal style and painting goes on.
        Try
            If fGrid.Cols(e.Col).Name = "CLIENT_CURRENT_STATUS_DISP" Then
                ' The colour comes from the hidden CLIENT_CURRENT_STATUS column, not from the
                ' label text, so it follows the stored code even if the displayed label differs.
                Dim dataValue = fGrid(e.Row, "CLIENT_CURRENT_STATUS")
                ' Status 1 is the only value highlighted; 0 and any other value draw normally.
                If dataValue = 1 Then   '거래중지
                    e.Style = fGrid.Styles("CRITICAL1")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    '열초기화
    Private Sub initDataTable()
        ' Builds tbl's schema. The load loop fills the CNT column, and the query fills the rest
        ' through columns of the same names, with each *_DISP text kept next to the integer code
        ' it was derived from.
        tbl.Clear()
        tbl.Columns.Add("CNT", GetType(Integer))
        tbl.Columns.Add("CLIENT_ID", GetType(Integer))
        tbl.Columns.Add("CLIENT_NAME_COMPANY", GetType(String))
        tbl.Columns.Add("CLIENT_DEAL_TYPE_DISP", GetType(String))
        tbl.Columns.Add("CLIENT_DEAL_TYPE", GetType(Integer))
        tbl.Columns.Add("CLIENT_CURRENT_STATUS_DISP", GetType(String))
        tbl.Columns.Add("CLIENT_CURRENT_STATUS", GetType(Integer))
        tbl.Columns.Add("CLIENT_NUM_COMPANY", GetType(String))
        tbl.Columns.Add("CLIENT_NAME_OWNER", GetType(String))
        tbl.Columns.Add("CLIENT_ADDR", GetType(String))
        tbl.Columns.Add("CLIENT_ADDR_DETAIL", GetType(String))
        tbl.Columns.Add("CLIENT_ADDR_ZIPCODE", GetType(String))
        tbl.Columns.Add("CLIENT_BIZ_CONDITIONS", GetType(String))
        tbl.Columns.Add("CLIENT_BIZ_TYPE", GetType(String))
        tbl.Columns.Add("CLIENT_EMP_NAME", GetType(String))
        tbl.Columns.Add("CLIENT_EMP_POSITION", GetType(String))
        tbl.Columns.Add("CLIENT_TEL_OFFICE", GetType(String))
        tbl.Columns.Add("CLIENT_TEL_FAX", GetType(String))
        tbl.Columns.Add("CLIENT_TEL_MOBILE", GetType(String))
        tbl.Columns.Add("CLIENT_HOMEPAGE", GetType(String))
        tbl.Columns.Add("CLIENT_EMAIL", GetType(String))
    End Sub
    '그리드초기화
    Private Sub InitGrid()
        ' Names and captions the 21 columns by index, so index n here must match column n of tbl;
        ' later code reaches cells by these names, not by index.
        fGrid.Cols.Count = 21

        fGrid.Cols(0).Name = "CNT"
        ' Row 0 is the header row, so the caption goes there; data rows start at 1.
        fGrid(0, "CNT") = "순번"
        fGrid.Cols("CNT").TextAlignFixed = TextAlignEnum.CenterCenter
        ' N0 shows the row number as a whole number with group separators.
        fGrid.Cols("CNT").Format = "N0"

        fGrid.Cols(1).Name = "CLIENT_ID"
        fGrid(0, "CLIENT_ID") = "업체코드"
        fGrid.Cols("CLIENT_ID").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(2).Name = "CLIENT_NAME_COMPANY"
        fGrid(0, "CLIENT_NAME_COMPANY") = "회사명"
        fGrid.Cols("CLIENT_NAME_COMPANY").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(3).Name = "CLIENT_DEAL_TYPE_DISP"
        fGrid(0, "CLIENT_DEAL_TYPE_DISP") = "거래구분"
        fGrid.Cols("CLIENT_DEAL_TYPE_DISP").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(4).Name = "CLIENT_DEAL_TYPE"
        fGrid(0, "CLIENT_DEAL_TYPE") = "거래구분"
        fGrid.Cols("CLIENT_DEAL_TYPE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(5).Name = "CLIENT_CURRENT_STATUS_DISP"
        fGrid(0, "CLIENT_CURRENT_STATUS_DISP") = "거래상태"
        fGrid.Cols("CLIENT_CURRENT_STATUS_DISP").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(6).Name = "CLIENT_CURRENT_STATUS"
        fGrid(0, "CLIENT_CURRENT_STATUS") = "거래상태"
        fGrid.Cols("CLIENT_CURRENT_STATUS").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(7).Name = "CLIENT_NUM_COMPANY"
        fGrid(0, "CLIENT_NUM_COMPANY") = "사업자번호"
        fGrid.Cols("CLIENT_NUM_COMPANY").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(8).Name = "CLIENT_NAME_OWNER"
        fGrid(0, "CLIENT_NAME_OWNER") = "대표자명"
        fGrid.Cols("CLIENT_NAME_OWNER").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(9).Name = "CLIENT_ADDR"
        fGrid(0, "CLIENT_ADDR") = "주  소"
        fGrid.Cols("CLIENT_ADDR").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(10).Name = "CLIENT_ADDR_DETAIL"
        fGrid(0, "CLIENT_ADDR_DETAIL") = "상세주소"
        fGrid.Cols("CLIENT_ADDR_DETAIL").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(11).Name = "CLIENT_ADDR_ZIPCODE"
        fGrid(0, "CLIENT_ADDR_ZIPCODE") = "우편번호"
        fGrid.Cols("CLIENT_ADDR_ZIPCODE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(12).Name = "CLIENT_BIZ_CONDITIONS"
        fGrid(0, "CLIENT_BIZ_CONDITIONS") = "업  태"
        fGrid.Cols("CLIENT_BIZ_CONDITIONS").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(13).Name = "CLIENT_BIZ_TYPE"
        fGrid(0, "CLIENT_BIZ_TYPE") = "업  종"
        fGrid.Cols("CLIENT_BIZ_TYPE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(14).Name = "CLIENT_EMP_NAME"
        fGrid(0, "CLIENT_EMP_NAME") = "담당자"
        fGrid.Cols("CLIENT_EMP_NAME").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(15).Name = "CLIENT_EMP_POSITION"
        fGrid(0, "CLIENT_EMP_POSITION") = "직 위"
        fGrid.Cols("CLIENT_EMP_POSITION").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(16).Name = "CLIENT_TEL_OFFICE"
        fGrid(0, "CLIENT_TEL_OFFICE") = "전화"
        fGrid.Cols("CLIENT_TEL_OFFICE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(17).Name = "CLIENT_TEL_FAX"
        fGrid(0, "CLIENT_TEL_FAX") = "팩스"
        fGrid.Cols("CLIENT_TEL_FAX").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(18).Name = "CLIENT_TEL_MOBILE"
        fGrid(0, "CLIENT_TEL_MOBILE") = "휴대전화"
        fGrid.Cols("CLIENT_TEL_MOBILE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(19).Name = "CLIENT_HOMEPAGE"
        fGrid(0, "CLIENT_HOMEPAGE") = "홈페이지"
        fGrid.Cols("CLIENT_HOMEPAGE").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(20).Name = "CLIENT_EMAIL"
        fGrid(0, "CLIENT_EMAIL") = "이메일"
        fGrid.Cols("CLIENT_EMAIL").TextAlignFixed = TextAlignEnum.CenterCenter

        ' The integer codes stay in the grid, hidden, because OwnerDrawCell, FillDataBox and
        ' InputGridRowByDataBox read and write them by name; only the *_DISP labels are shown.
        fGrid.Cols("CLIENT_DEAL_TYPE").Visible = False
        fGrid.Cols("CLIENT_CURRENT_STATUS").Visible = False

        ' Clicking selects whole rows, and FillDataBox reads RowSel to know which client to show.
        fGrid.SelectionMode = SelectionModeEnum.Row

        ' Widths follow the captions and any data already present, which is why this is re-run
        ' after binding and after edits.
        fGrid.AutoSizeCols()
    End Sub

    Private Sub LoadDataToGrid()
        ' The query turns the deal type 0 to 3 and the status 0 to 1 into display labels in SQL,
        ' giving any other value a fallback label. It returns rows ordered by CLIENT_ID, so CNT
        ' follows the client code.
        Dim strSelect As String = ""
        '--- 쿼리작성
        strSelect += "SELECT                                                              " & vbNewLine
        strSelect += "     CLIENT_ID                                                      " & vbNewLine
        strSelect += "    ,CLIENT_NAME_COMPANY                                            " & vbNewLine
        strSelect += "    ,CASE                                                           " & vbNewLine
        strSelect += "         WHEN CLIENT_DEAL_TYPE = 0 THEN '공통'                      " & vbNewLine
        strSelect += "         WHEN CLIENT_DEAL_TYPE = 1 THEN '매입'                      " & vbNewLine
        strSelect += "         WHEN CLIENT_DEAL_TYPE = 2 THEN '매출'                      " & vbNewLine
        strSelect += "         WHEN CLIENT_DEAL_TYPE = 3 THEN '소매'                      " & vbNewLine
        strSelect += "         ELSE '미지정'                                              " & vbNewLine
        strSelect += "     END AS CLIENT_DEAL_TYPE_DISP                                   " & vbNewLine
        strSelect += "    ,CLIENT_DEAL_TYPE                                               " & vbNewLine
        strSelect += "    ,CASE                                                           " & vbNewLine
        strSelect += "         WHEN CLIENT_CURRENT_STATUS = 0 THEN '거래진행'              " & vbNewLine
        strSelect += "         WHEN CLIENT_CURRENT_STATUS = 1 THEN '거래중지'              " & vbNewLine
        strSelect += "         ELSE '미지정'                                              " & vbNewLine
        strSelect += "     END AS CLIENT_CURRENT_STATUS_DISP                              " & vbNewLine
        strSelect += "    ,CLIENT_CURRENT_STATUS                                          " & vbNewLine
        strSelect += "    ,CLIENT_NUM_COMPANY                                             " & vbNewLine
        strSelect += "    ,CLIENT_NAME_OWNER                                              " & vbNewLine
        strSelect += "    ,CLIENT_ADDR                                                    " & vbNewLine
        strSelect += "    ,CLIENT_ADDR_DETAIL                                             " & vbNewLine
        strSelect += "    ,CLIENT_ADDR_ZIPCODE                                            " & vbNewLine
        strSelect += "    ,CLIENT_BIZ_CONDITIONS                                          " & vbNewLine
        strSelect += "    ,CLIENT_BIZ_TYPE                                                " & vbNewLine
        strSelect += "    ,CLIENT_EMP_NAME                                                " & vbNewLine
        strSelect += "    ,CLIENT_EMP_POSITION                                            " & vbNewLine
        strSelect += "    ,CLIENT_TEL_OFFICE                                              " & vbNewLine
        strSelect += "    ,CLIENT_TEL_FAX                                                 " & vbNewLine
        strSelect += "    ,CLIENT_TEL_MOBILE                                              " & vbNewLine
        strSelect += "    ,CLIENT_HOMEPAGE                                                " & vbNewLine
        strSelect += "    ,CLIENT_EMAIL                                                   " & vbNewLine
        strSelect += "FROM                                                                " & vbNewLine
        strSelect += "    TBL_CLIENT                                                      " & vbNewLine
        strSelect += "ORDER BY                                                            " & vbNewLine
        strSelect += "    CLIENT_ID                                                       " & vbNewLine

        '--- 그리드에 데이터 소스 삭제
        fGrid.DataSource = Nothing
        '--- 쿼리 실행
        Try
            ' RunQrySelect is read by its return value: 0 is handled as no clients, 1 as rows
            ' ready in OleRdr, and -1 or anything else as a failed search.
            Select Case RunQrySelect(strSelect, OleRdr)
                Case 0
                    ' On the empty result the reader is closed and the grid stays unbound, since
                    ' DataSource was set to Nothing above.
                    OleRdr.Close()
                    MessageBox.Show("등록된 업체가 없습니다. 새로작성 버튼을 눌러 업체를 등록하세요.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Case 1
                    ' Numbering restarts at 1 on each load; for three clients with codes 5, 9 and
                    ' 12, CNT becomes 1, 2 and 3.
                    lpCnt = 0
                    While OleRdr.Read
                        ' Values are added by position, so this list must follow tbl's column
                        ' order exactly; the reader's columns are found by the names and aliases
                        ' in the SELECT.
                        lpCnt = lpCnt + 1
                        '--- 최초로우 추가
                        tbl.Rows.Add(New Object() {lpCnt _
                                                   , OleRdr("CLIENT_ID") _
                                                   , OleRdr("CLIENT_NAME_COMPANY") _
                                                   , OleRdr("CLIENT_DEAL_TYPE_DISP") _
                                                   , OleRdr("CLIENT_DEAL_TYPE") _
                                                   , OleRdr("CLIENT_CURRENT_STATUS_DISP") _
                                                   , OleRdr("CLIENT_CURRENT_STATUS") _
                                                   , OleRdr("CLIENT_NUM_COMPANY") _
                                                   , OleRdr("CLIENT_NAME_OWNER") _
                                                   , OleRdr("CLIENT_ADDR") _
                                                   , OleRdr("CLIENT_ADDR_DETAIL") _
                                                   , OleRdr("CLIENT_ADDR_ZIPCODE") _
                                                   , OleRdr("CLIENT_BIZ_CONDITIONS") _
                                                   , OleRdr("CLIENT_BIZ_TYPE") _
                                                   , OleRdr("CLIENT_EMP_NAME") _
                                                   , OleRdr("CLIENT_EMP_POSITION") _
                                                   , OleRdr("CLIENT_TEL_OFFICE") _
                                                   , OleRdr("CLIENT_TEL_FAX") _
                                                   , OleRdr("CLIENT_TEL_MOBILE") _
                                                   , OleRdr("CLIENT_HOMEPAGE") _
                                                   , OleRdr("CLIENT_EMAIL") _
                                                   })
                    End While
                    ' Binding happens only after every row is in tbl and the reader is closed. The
                    ' first data row, row 1 just under the header, is then selected.
                    OleRdr.Close()
                    '--- 그리드 데이터 소스 설정
                    fGrid.DataSource = tbl
                    '--- 그리드 첫번째 로우로 설정
                    fGrid.Row = 1
                    ' Binding replaces the grid's columns with tbl's, so InitGrid runs again to
                    ' reapply captions, hidden columns, row selection and widths to the bound
                    ' grid.
                    InitGrid()
                ' Both the -1 code and any other code show the same failure message, and nothing
                ' is bound in either case.
                Case -1
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            ' An exception anywhere in the load, including inside the read loop, shows the generic
            ' failure text and then the exception's own message in a second box.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the selection moves and copies the row into the boxes only for a data row whose
    ''' CNT cell is filled, so a row without a number is skipped. Errors are swallowed.
    ''' </summary>
    Private Sub fGrid_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        Try
            ' fGrid.Row must be past header row 0, and the CNT check uses the top row of the new
            ' range.
            If fGrid.Row >= 1 And Not IsNothing(fGrid(e.NewRange.r1, "CNT")) Then
                FillDataBox()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refills the boxes from the selected row whenever the grid gets focus, for instance after
    ''' F11, so the boxes match the grid again after New has cleared them.
    ''' </summary>
    Private Sub fGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.GotFocus
        FillDataBox()
    End Sub
    Private Sub FillDataBox()
        ' More than one row means at least one data row below the header; with only the header,
        ' the boxes are left as they are.
        If fGrid.Rows.Count > 1 Then

            ' The stored codes are used directly as combo indexes, so the items in cbBoxClientType
            ' must be in code order 0 to 3 and those in cbBoxClientStatus in order 0 to 1.
            cbBoxClientType.SelectedIndex = CInt(fGrid.GetData(fGrid.RowSel, "CLIENT_DEAL_TYPE"))
            cbBoxClientStatus.SelectedIndex = CInt(fGrid.GetData(fGrid.RowSel, "CLIENT_CURRENT_STATUS"))
            ' lblClientCode is the key SaveClient uses: a filled label makes the next save an
            ' UPDATE of this client.
            lblClientCode.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_ID"))

            ' Status 0 gets the normal window colours. Any other value, not only 1, turns the code
            ' label red, in line with the grid's highlight for status 1.
            If fGrid.GetData(fGrid.RowSel, "CLIENT_CURRENT_STATUS") = 0 Then    '거래진행
                lblClientCode.BackColor = System.Drawing.SystemColors.Window
                lblClientCode.ForeColor = System.Drawing.SystemColors.WindowText
            Else                                                                '거래중지
                lblClientCode.ForeColor = System.Drawing.Color.Black
                lblClientCode.BackColor = System.Drawing.Color.Red
            End If

            ' Each box takes the text of its column from the selected row; this mapping is the
            ' reverse of the one in InputGridRowByDataBox.
            txtNameCompany.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_NAME_COMPANY"))
            txtNameOwner.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_NAME_OWNER"))
            txtNumCompany.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_NUM_COMPANY"))
            txtAddress.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_ADDR"))
            txtAddressDetail.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_ADDR_DETAIL"))
            txtZipCode.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_ADDR_ZIPCODE"))
            txtBizConditions.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_BIZ_CONDITIONS"))
            txtBizType.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_BIZ_TYPE"))
            txtClientEmpName.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_EMP_NAME"))
            txtClientEmpPosition.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_EMP_POSITION"))
            txtTelOffice.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_TEL_OFFICE"))
            txtTelFax.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_TEL_FAX"))
            txtTelMobile.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_TEL_MOBILE"))
            txtHomeUrl.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_HOMEPAGE"))
            txtEmailUrl.Text = CStr(fGrid.GetData(fGrid.RowSel, "CLIENT_EMAIL"))
        End If
    End Sub

    ''' <summary>
    ''' Starts a new client: clearing the boxes empties lblClientCode, which makes the next save
    ''' insert.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearInputData()
    End Sub

    Private Sub ClearInputData()
        ' Index 0 is deal type 0 and status 0, the codes a new client is saved with unless the
        ' user changes them.
        cbBoxClientType.SelectedIndex = 0
        cbBoxClientStatus.SelectedIndex = 0
        ' SaveClient checks for an empty code to choose INSERT over UPDATE, so the code must be
        ' cleared together with the boxes.
        lblClientCode.Text = ""
        ' The colours are reset because FillDataBox may have left the label red for a client whose
        ' status is not 0.
        lblClientCode.BackColor = System.Drawing.SystemColors.Window
        lblClientCode.ForeColor = System.Drawing.SystemColors.WindowText
        txtNameCompany.Text = ""
        txtNameOwner.Text = ""
        txtNumCompany.Text = ""
        txtAddress.Text = ""
        txtAddressDetail.Text = ""
        txtZipCode.Text = ""
        txtBizConditions.Text = ""
        txtBizType.Text = ""
        txtClientEmpName.Text = ""
        txtClientEmpPosition.Text = ""
        txtTelOffice.Text = ""
        txtTelFax.Text = ""
        txtTelMobile.Text = ""
        txtHomeUrl.Text = ""
        txtEmailUrl.Text = ""
        ' Focus goes to the one field InputDataOK requires.
        txtNameCompany.Focus()
    End Sub

    ''' <summary>
    ''' Opens fmFindAddr modally and, once it closes, reads its result from ReciveValue1 and
    ''' ReciveValue2. An empty ReciveValue1 leaves the address boxes untouched.
    ''' </summary>
    Private Sub lblFindZipCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFindZipCode.Click
        Try
            fmFindAddr.ShowDialog()
            ' ReciveValue1 is shared with SaveClient, which reads it as the new client code after
            ' an insert. Here it fills the address box, and ReciveValue2 fills the zip code.
            If Not ReciveValue1 = "" Then
                txtAddress.Text = ReciveValue1
                txtZipCode.Text = ReciveValue2
                ' The cursor moves to the detail box, which the search does not fill.
                txtAddressDetail.Focus()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lblSendMsg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSendMsg.Click
        MessageBox.Show("현재 준비중입니다.")
    End Sub

    Private Sub lblHomeOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHomeOpen.Click
        '--- null 체크
        If Trim(txtHomeUrl.Text) = "" Then
            ' Only blank or spaces-only input is refused, and the box then gets focus so the user
            ' can type the address.
            MessageBox.Show("연결할 홈페이지 주소를 http://를 제외하고 입력하세요")
            txtHomeUrl.Focus()
        Else
            Try
                ' Surrounding spaces are trimmed before the scheme is joined on; if the start
                ' fails, the exception message is shown.
                System.Diagnostics.Process.Start("http://" & Trim(txtHomeUrl.Text).ToString)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Starts a new mail to the typed address through the mailto: scheme, which the system passes
    ''' to its default mail program.
    ''' </summary>
    Private Sub lblSendEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSendEmail.Click
        '--- null 체크
        If Trim(txtEmailUrl.Text) = "" Then
            ' A blank or spaces-only address is refused before anything is started.
            MessageBox.Show("메일주소를 입력하세요")
            txtEmailUrl.Focus()
        Else
            Try
                ' Trimming keeps spaces typed around the address out of the mailto: string; if the
                ' start fails, the exception message is shown.
                System.Diagnostics.Process.Start("mailto:" & Trim(txtEmailUrl.Text).ToString)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all fifteen text boxes, passing sender so that txtBoxGotFocusColor acts
    ''' on whichever box got focus; the combo boxes are not in the list.
    ''' </summary>
    Private Sub txtNameCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameCompany.GotFocus, txtNumCompany.GotFocus, txtClientEmpName.GotFocus, txtClientEmpPosition.GotFocus, txtTelOffice.GotFocus, txtTelFax.GotFocus, txtTelMobile.GotFocus, txtHomeUrl.GotFocus, txtEmailUrl.GotFocus, txtNameOwner.GotFocus, txtAddress.GotFocus, txtAddressDetail.GotFocus, txtZipCode.GotFocus, txtBizConditions.GotFocus, txtBizType.GotFocus
        txtBoxGotFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter moves focus like Tab in the fifteen text boxes and both combo boxes.
    ''' </summary>
    Private Sub txtNameCompany_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNameCompany.KeyPress, txtNumCompany.KeyPress, txtClientEmpName.KeyPress, txtClientEmpPosition.KeyPress, txtTelOffice.KeyPress, txtTelFax.KeyPress, txtTelMobile.KeyPress, txtHomeUrl.KeyPress, txtEmailUrl.KeyPress, txtNameOwner.KeyPress, txtAddress.KeyPress, txtAddressDetail.KeyPress, txtZipCode.KeyPress, txtBizConditions.KeyPress, txtBizType.KeyPress, cbBoxClientType.KeyPress, cbBoxClientStatus.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Marking the key handled stops the control from processing the Enter character
            ' itself.
            e.Handled = True
            ' Moves forward in tab order, only to tab-stop controls, looking inside containers,
            ' and wrapping from the last control back to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Pairs with the GotFocus handler above for the same fifteen boxes.
    ''' </summary>
    Private Sub txtNameCompany_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameCompany.LostFocus, txtNumCompany.LostFocus, txtClientEmpName.LostFocus, txtClientEmpPosition.LostFocus, txtTelOffice.LostFocus, txtTelFax.LostFocus, txtTelMobile.LostFocus, txtHomeUrl.LostFocus, txtEmailUrl.LostFocus, txtNameOwner.LostFocus, txtAddress.LostFocus, txtAddressDetail.LostFocus, txtZipCode.LostFocus, txtBizConditions.LostFocus, txtBizType.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Validation, save and clear run in order, and each step runs only if the one before
    ''' succeeded, so a failed save keeps the typed values for the user to correct.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If InputDataOK() Then
            If SaveClient() Then
                ClearInputData()
            End If
        End If
    End Sub

    Private Function InputDataOK() As Boolean
        ' Only the company name is required. A blank or spaces-only name leaves the result False
        ' and puts the cursor in that box.
        InputDataOK = False
        '--- 입력 null 체크
        If Trim(txtNameCompany.Text) = "" Then
            MessageBox.Show("거래처 이름을 입력하세요,필수입력 항목입니다.")
            txtNameCompany.Focus()
        Else
            InputDataOK = True
        End If
    End Function

    Private Function SaveClient() As Boolean
        Dim strSQL As String
        ' The result starts False and becomes True only for return code 0 of the insert or the
        ' update.
        SaveClient = False
        ' An empty client code means a new client; any other text is treated as the key of an
        ' existing row.
        If Trim(lblClientCode.Text) = "" Then
            '--- 신규등록
            strSQL = ""
            ' The insert runs as one batch: it adds the client, keeps its generated identity in
            ' @NEW_CLIENT_CODE, adds a zero row for it in each of four tables, and finally selects
            ' the new code back.
            strSQL += "DECLARE @NEW_CLIENT_CODE INT;                                                   " & vbNewLine
            strSQL += "INSERT INTO TBL_CLIENT                                   " & vbNewLine
            strSQL += "    (                                                    " & vbNewLine
            strSQL += "         CLIENT_DEAL_TYPE	                            " & vbNewLine
            strSQL += "        ,CLIENT_NUM_COMPANY	                            " & vbNewLine
            strSQL += "        ,CLIENT_NAME_COMPANY	                            " & vbNewLine
            strSQL += "        ,CLIENT_NAME_OWNER	                            " & vbNewLine
            strSQL += "        ,CLIENT_ADDR	                                    " & vbNewLine
            strSQL += "        ,CLIENT_ADDR_DETAIL	                            " & vbNewLine
            strSQL += "        ,CLIENT_ADDR_ZIPCODE                             " & vbNewLine
            strSQL += "        ,CLIENT_BIZ_CONDITIONS	                        " & vbNewLine
            strSQL += "        ,CLIENT_BIZ_TYPE	                                " & vbNewLine
            strSQL += "        ,CLIENT_EMP_NAME	                                " & vbNewLine
            strSQL += "        ,CLIENT_EMP_POSITION	                            " & vbNewLine
            strSQL += "        ,CLIENT_TEL_OFFICE	                            " & vbNewLine
            strSQL += "        ,CLIENT_TEL_FAX	                                " & vbNewLine
            strSQL += "        ,CLIENT_TEL_MOBILE	                            " & vbNewLine
            strSQL += "        ,CLIENT_HOMEPAGE	                                " & vbNewLine
            strSQL += "        ,CLIENT_EMAIL	                                " & vbNewLine
            strSQL += "        ,CLIENT_CURRENT_STATUS	                        " & vbNewLine
            strSQL += "    )                                                    " & vbNewLine
            strSQL += "    VALUES                                               " & vbNewLine
            strSQL += "    (                                                    " & vbNewLine
            ' The combo indexes go in as bare numbers because the codes are integers equal to the
            ' indexes. The VALUES must follow the column list above, with status last.
            strSQL += "         " & cbBoxClientType.SelectedIndex & "           " & vbNewLine
            ' Text is trimmed and each single quote doubled before being wrapped in quotes, so the
            ' input it's is sent as 'it''s'.
            strSQL += "       ,'" & Replace(Trim(txtNumCompany.Text), "'", "''") & "'               " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtNameCompany.Text), "'", "''") & "'              " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtNameOwner.Text), "'", "''") & "'                " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtAddress.Text), "'", "''") & "'                  " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtAddressDetail.Text), "'", "''") & "'            " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtZipCode.Text), "'", "''") & "'                  " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtBizConditions.Text), "'", "''") & "'            " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtBizType.Text), "'", "''") & "'                  " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtClientEmpName.Text), "'", "''") & "'            " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtClientEmpPosition.Text), "'", "''") & "'        " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtTelOffice.Text), "'", "''") & "'                " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtTelFax.Text), "'", "''") & "'                   " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtTelMobile.Text), "'", "''") & "'                " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtHomeUrl.Text), "'", "''") & "'                  " & vbNewLine
            strSQL += "       ,'" & Replace(Trim(txtEmailUrl.Text), "'", "''") & "'                 " & vbNewLine
            strSQL += "       ," & cbBoxClientStatus.SelectedIndex & "          " & vbNewLine
            strSQL += "    );                                                             " & vbNewLine
            ' scope_identity() returns the identity created by the client INSERT in this batch,
            ' and that value keys the four rows that follow.
            strSQL += "SET @NEW_CLIENT_CODE = (SELECT CAST(scope_identity() AS int));     " & vbNewLine
            strSQL += "INSERT INTO TBL_BASE_MISU                                          " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "          CLIENT_ID                                                " & vbNewLine
            strSQL += "        , MISU                                                     " & vbNewLine
            strSQL += "    )                                                              " & vbNewLine
            strSQL += "    VALUES                                                         " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "           @NEW_CLIENT_CODE                                        " & vbNewLine
            strSQL += "        ,  0                                                       " & vbNewLine
            strSQL += "    );                                                             " & vbNewLine
            strSQL += "INSERT INTO TBL_BASE_MIJI                                          " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "          CLIENT_ID                                                " & vbNewLine
            strSQL += "        , MIJI                                                     " & vbNewLine
            strSQL += "    )                                                              " & vbNewLine
            strSQL += "    VALUES                                                         " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "           @NEW_CLIENT_CODE                                        " & vbNewLine
            strSQL += "        ,  0                                                       " & vbNewLine
            strSQL += "    );                                                             " & vbNewLine
            strSQL += "INSERT INTO TBL_CURRENT_MISU                                       " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "          CLIENT_ID                                                " & vbNewLine
            strSQL += "        , MISU                                                     " & vbNewLine
            strSQL += "    )                                                              " & vbNewLine
            strSQL += "    VALUES                                                         " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "           @NEW_CLIENT_CODE                                        " & vbNewLine
            strSQL += "        ,  0                                                       " & vbNewLine
            strSQL += "    );                                                             " & vbNewLine
            strSQL += "INSERT INTO TBL_CURRENT_MIJI                                       " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "          CLIENT_ID                                                " & vbNewLine
            strSQL += "        , MIJI                                                     " & vbNewLine
            strSQL += "    )                                                              " & vbNewLine
            strSQL += "    VALUES                                                         " & vbNewLine
            strSQL += "    (                                                              " & vbNewLine
            strSQL += "           @NEW_CLIENT_CODE                                        " & vbNewLine
            strSQL += "        ,  0                                                       " & vbNewLine
            strSQL += "    );                                                             " & vbNewLine
            ' The last statement returns the new code as a one-row result named NEW_CLIENT_CODE.
            strSQL += "SELECT @NEW_CLIENT_CODE AS  NEW_CLIENT_CODE;                       " & vbNewLine
            ' Debug.Print writes the whole batch to the debug output; calls to it are dropped from
            ' builds without the DEBUG constant.
            Debug.Print(strSQL)
            Try
                ' Return codes: 0 is success, 1 is shown as a duplicate, 3 as text too long for a
                ' column, -1 shows nothing, and any other value shows a general stop message. Only
                ' 0 changes the grid.
                Select Case RunQryInsert(strSQL)
                    Case -1

                    Case 0
                        SaveClient = True
                        Debug.Print(ReciveValue1)
                        ' After the insert, the new code is read from ReciveValue1 and placed in
                        ' lblClientCode, so the new grid row carries it.
                        lblClientCode.Text = ReciveValue1
                        ' A blank row is appended and then filled from the boxes as a new row
                        ' (type 1).
                        fGrid.Rows.Add()
                        InputGridRowByDataBox(1)
                    Case 1
                        MessageBox.Show("중복오류입니다.")
                    Case 3
                        MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
                    Case Else
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                End Select
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            '--- 업데이트
            strSQL = ""
            ' The update rewrites every editable column of the client, building the values the
            ' same way as the insert.
            strSQL += "UPDATE TBL_CLIENT                                                          " & vbNewLine
            strSQL += "    SET                                                                    " & vbNewLine
            strSQL += "         CLIENT_DEAL_TYPE	   = " & cbBoxClientType.SelectedIndex & "    " & vbNewLine
            strSQL += "        ,CLIENT_NUM_COMPANY	   ='" & Replace(Trim(txtNumCompany.Text), "'", "''") & "'        " & vbNewLine
            strSQL += "        ,CLIENT_NAME_COMPANY	   ='" & Replace(Trim(txtNameCompany.Text), "'", "''") & "'       " & vbNewLine
            strSQL += "        ,CLIENT_NAME_OWNER	   ='" & Replace(Trim(txtNameOwner.Text), "'", "''") & "'         " & vbNewLine
            strSQL += "        ,CLIENT_ADDR	           ='" & Replace(Trim(txtAddress.Text), "'", "''") & "'           " & vbNewLine
            strSQL += "        ,CLIENT_ADDR_DETAIL	   ='" & Replace(Trim(txtAddressDetail.Text), "'", "''") & "'     " & vbNewLine
            strSQL += "        ,CLIENT_ADDR_ZIPCODE    ='" & Replace(Trim(txtZipCode.Text), "'", "''") & "'           " & vbNewLine
            strSQL += "        ,CLIENT_BIZ_CONDITIONS  ='" & Replace(Trim(txtBizConditions.Text), "'", "''") & "'     " & vbNewLine
            strSQL += "        ,CLIENT_BIZ_TYPE	       ='" & Replace(Trim(txtBizType.Text), "'", "''") & "'           " & vbNewLine
            strSQL += "        ,CLIENT_EMP_NAME	       ='" & Replace(Trim(txtClientEmpName.Text), "'", "''") & "'     " & vbNewLine
            strSQL += "        ,CLIENT_EMP_POSITION	   ='" & Replace(Trim(txtClientEmpPosition.Text), "'", "''") & "' " & vbNewLine
            strSQL += "        ,CLIENT_TEL_OFFICE      ='" & Replace(Trim(txtTelOffice.Text), "'", "''") & "'         " & vbNewLine
            strSQL += "        ,CLIENT_TEL_FAX	       ='" & Replace(Trim(txtTelFax.Text), "'", "''") & "'            " & vbNewLine
            strSQL += "        ,CLIENT_TEL_MOBILE	   ='" & Replace(Trim(txtTelMobile.Text), "'", "''") & "'         " & vbNewLine
            strSQL += "        ,CLIENT_HOMEPAGE	       ='" & Replace(Trim(txtHomeUrl.Text), "'", "''") & "'           " & vbNewLine
            strSQL += "        ,CLIENT_EMAIL	       ='" & Replace(Trim(txtEmailUrl.Text), "'", "''") & "'          " & vbNewLine
            strSQL += "        ,CLIENT_CURRENT_STATUS  = " & cbBoxClientStatus.SelectedIndex & "  " & vbNewLine
            strSQL += "WHERE                                                                      " & vbNewLine
            ' The client code goes in unquoted, as the integer key shown in lblClientCode.
            strSQL += "         CLIENT_ID              = " & Trim(lblClientCode.Text) & "         " & vbNewLine

            Try
                ' Here 0 is success and 3 is shown as too long; -1 and any other code end with no
                ' message and a False result. An exception shows only the general message, not its
                ' text.
                Select Case RunQryUpdate(strSQL)
                    Case -1

                    Case 0
                        SaveClient = True
                        ' Type 0 rewrites the selected grid row in place, the row FillDataBox
                        ' loaded the code from.
                        InputGridRowByDataBox(0)
                    Case 3
                        MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
                End Select
            Catch ex As Exception
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Try
        End If
    End Function

    ''' <summary>
    ''' Copies the boxes into one grid row after a save: InputType 1 targets the last row, which was
    ''' just appended, and 0 targets the selected row.
    ''' </summary>
    Private Sub InputGridRowByDataBox(ByVal InputType As Integer)
        Dim RowNumber As Integer
        '--- InputType  1=신규등록, 0=업데이트
        If InputType = 1 Then
            ' With ten clients the grid has 11 rows (the header plus ten). After Rows.Add it has
            ' 12, so the new row is index 11.
            RowNumber = fGrid.Rows.Count - 1    '--- 신규등록시 번호 설정
        Else
            RowNumber = fGrid.RowSel            '--- 업데이트시 번호 설정
        End If

        ' Column 0 is CNT and gets the row's index. Since row 0 is the header, the new row in the
        ' example above gets CNT 11, continuing 1 to 10; an updated row gets its own index again.
        fGrid.SetData(RowNumber, 0, RowNumber)
        fGrid.SetData(RowNumber, "CLIENT_ID", CStr(lblClientCode.Text))
        fGrid.SetData(RowNumber, "CLIENT_NUM_COMPANY", CStr(txtNumCompany.Text))
        fGrid.SetData(RowNumber, "CLIENT_NAME_COMPANY", CStr(txtNameCompany.Text))
        fGrid.SetData(RowNumber, "CLIENT_NAME_OWNER", CStr(txtNameOwner.Text))
        fGrid.SetData(RowNumber, "CLIENT_ADDR", CStr(txtAddress.Text))
        fGrid.SetData(RowNumber, "CLIENT_ADDR_DETAIL", CStr(txtAddressDetail.Text))
        fGrid.SetData(RowNumber, "CLIENT_ADDR_ZIPCODE", CStr(txtZipCode.Text))
        fGrid.SetData(RowNumber, "CLIENT_BIZ_CONDITIONS", CStr(txtBizConditions.Text))
        fGrid.SetData(RowNumber, "CLIENT_BIZ_TYPE", CStr(txtBizType.Text))
        fGrid.SetData(RowNumber, "CLIENT_EMP_NAME", CStr(txtClientEmpName.Text))
        fGrid.SetData(RowNumber, "CLIENT_EMP_POSITION", CStr(txtClientEmpPosition.Text))
        fGrid.SetData(RowNumber, "CLIENT_TEL_OFFICE", CStr(txtTelOffice.Text))
        fGrid.SetData(RowNumber, "CLIENT_TEL_FAX", CStr(txtTelFax.Text))
        fGrid.SetData(RowNumber, "CLIENT_TEL_MOBILE", CStr(txtTelMobile.Text))
        fGrid.SetData(RowNumber, "CLIENT_HOMEPAGE", CStr(txtHomeUrl.Text))
        fGrid.SetData(RowNumber, "CLIENT_EMAIL", CStr(txtEmailUrl.Text))

        ' The status label is derived from the combo index the same way the SELECT derives it from
        ' the stored code, so the row looks as it would after a reload. An index outside 0 and 1
        ' gets its own error label.
        Select Case cbBoxClientStatus.SelectedIndex
            Case 0
                fGrid.SetData(RowNumber, "CLIENT_CURRENT_STATUS_DISP", "거래진행")
            Case 1
                fGrid.SetData(RowNumber, "CLIENT_CURRENT_STATUS_DISP", "거래중지")
            Case Else
                fGrid.SetData(RowNumber, "CLIENT_CURRENT_STATUS_DISP", "상태값에러")
        End Select
        ' The hidden numeric status is also written, because OwnerDrawCell and FillDataBox read
        ' that column rather than the label.
        fGrid.SetData(RowNumber, "CLIENT_CURRENT_STATUS", CInt(cbBoxClientStatus.SelectedIndex))

        ' Deal type follows the same pattern: indexes 0 to 3 get the labels the SELECT uses, and
        ' anything else gets the error label.
        Select Case cbBoxClientType.SelectedIndex
            Case 0
                fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE_DISP", "공통")
            Case 1
                fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE_DISP", "매입")
            Case 2
                fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE_DISP", "매출")
            Case 3
                fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE_DISP", "소매")
            Case Else
                fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE_DISP", "상태값에러")
        End Select
        fGrid.SetData(RowNumber, "CLIENT_DEAL_TYPE", CInt(cbBoxClientType.SelectedIndex))

        ' Widths are recomputed because the new values may be longer than any before.
        fGrid.AutoSizeCols()
    End Sub

    ''' <summary>
    ''' Closes the form by disposing it.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Disposes the form once it has closed.
    ''' </summary>
    Private Sub fmInfoClient_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F3 acts as New, F5 as Save, and F11 moves focus to the grid. While a
    ''' child control has focus, they reach this handler only if the form gets key events first, as
    ''' with KeyPreview.
    ''' </summary>
    Private Sub fmInfoClient_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3 '새로하기
                ' The button handlers are called directly, with the key event passed through as
                ' their EventArgs.
                btnNew_Click(sender, e)
            Case Keys.F5 '저장
                btnSave_Click(sender, e)
            Case Keys.F11 '리스트이동
                fGrid.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Order matters. InitGrid names the columns before any data arrives, initDataTable builds
    ''' tbl's schema, and LoadDataToGrid fills and binds it and selects row 1, which can fill the
    ''' boxes through the selection handler. ClearInputData runs last so the form opens ready for a
    ''' new client.
    ''' </summary>
    Private Sub fmInfoClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '--- 그리드 초기화 프로시져 호출
        InitGrid()
        '--- 테이블테이터 초기화 프로시져 호출
        initDataTable()
        '--- 그리드에 데이터 출력하는 프로시져 호출
        LoadDataToGrid()
        '--- 입력박스에 데이터 클리어
        ClearInputData()
    End Sub

End Class
