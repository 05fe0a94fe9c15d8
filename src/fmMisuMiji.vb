''' <summary>
''' Searches clients and shows each one's MISU and MIJI amounts in fGrid, with a single total row at
''' the bottom. btnFind_Click drives the flow. It empties the grid and rebuilds tbl's schema, then
''' calls LoadDataToGrid to query TBL_CLIENT left-joined to the two balance tables and fill and bind
''' tbl. After that it adds the sums with SubTotalCalc and reapplies whichever column-hiding radio
''' option is checked. Sorting rebuilds the totals, and the owner-draw handler restyles the status
''' cell of any client whose status code is not 0.
''' </summary>
Public Class fmMisuMiji
    ''' <summary>
    ''' Holds the search result and becomes fGrid's DataSource, so its column names must match the
    ''' names InitGrid, SubTotalCalc, the draw handler and the radio handlers look up in the grid.
    ''' </summary>
    Dim tbl As New DataTable("tbl")
    ''' <summary>
    ''' Number of rows added to tbl by the last search that reached the read loop.
    ''' </summary>
    Dim lpCnt As Integer

    ''' <summary>
    ''' Empties tbl and recreates its columns in the exact order LoadDataToGrid passes values to
    ''' Rows.Add, so adding, removing or reordering a column here needs the same change in that
    ''' object array.
    ''' </summary>
    Private Sub initDataTable()
        tbl.Clear()
        tbl.Columns.Clear()
        tbl.Columns.Add("CLIENT_ID", GetType(Decimal))
        tbl.Columns.Add("CLIENT_NAME_COMPANY", GetType(String))
        tbl.Columns.Add("MISU", GetType(Decimal))
        tbl.Columns.Add("MIJI", GetType(Decimal))
        tbl.Columns.Add("CLIENT_CURRENT_STATUS_STRING", GetType(String))
        tbl.Columns.Add("CLIENT_CURRENT_STATUS", GetType(Decimal))
        tbl.Columns.Add("CLIENT_TEL_OFFICE", GetType(String))
        tbl.Columns.Add("CLIENT_TEL_MOBILE", GetType(String))
        tbl.Columns.Add("CLIENT_ADDR", GetType(String))


        ' Captions hold the display text only; the column Name stays the key every other method
        ' uses.
        tbl.Columns("CLIENT_ID").Caption = "거래처코드"
        tbl.Columns("CLIENT_NAME_COMPANY").Caption = "거래처명"
        tbl.Columns("MISU").Caption = "미수금"
        tbl.Columns("MIJI").Caption = "미지급"
        tbl.Columns("CLIENT_CURRENT_STATUS_STRING").Caption = "업체상태"
        tbl.Columns("CLIENT_CURRENT_STATUS").Caption = "업체상태코드"
        tbl.Columns("CLIENT_TEL_OFFICE").Caption = "대표전화"
        tbl.Columns("CLIENT_TEL_MOBILE").Caption = "휴대전화"
        tbl.Columns("CLIENT_ADDR").Caption = "주   소"

    End Sub
    ''' <summary>
    ''' Must run after tbl is bound, because the fGrid columns it looks up by name exist only once
    ''' DataSource is set. N0 shows the amounts with separators and no decimals, so 1234567.4
    ''' appears as 1,234,567. The numeric status code is hidden but still read by
    ''' fGrid_OwnerDrawCell.
    ''' </summary>
    Private Sub InitGrid()

        fGrid.Cols("CLIENT_ID").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_NAME_COMPANY").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("MISU").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("MIJI").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_CURRENT_STATUS_STRING").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_CURRENT_STATUS").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_TEL_OFFICE").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_TEL_MOBILE").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("CLIENT_ADDR").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("MISU").Format = "N0"
        fGrid.Cols("MIJI").Format = "N0"
        fGrid.Cols("CLIENT_CURRENT_STATUS").Visible = False
        fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row


    End Sub
    ''' <summary>
    ''' Exceptions while preparing the empty grid and fresh table are swallowed, and the search
    ''' still runs with the current text.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            InitClearListGrid()
            Call initDataTable()
            ' Trimming means a key of only spaces becomes empty, so LoadDataToGrid adds no key
            ' filter.
            txtFindKey.Text = Trim(txtFindKey.Text)

        Catch ex As Exception

        End Try

        ' Totals are added before AutoSizeCols so the column widths also fit the total row.
        If LoadDataToGrid(txtFindKey.Text) Then
            SubTotalCalc()
            fGrid.AutoSizeCols()
            fGrid.Focus()

            ' The chosen option is reapplied because the new binding rebuilds the grid columns; if
            ' no option is checked, both amount columns stay as bound.
            If rbHideNone.Checked Then
                rbHideNone_Click(sender, e)
            Else
                If rbHideMiji.Checked Then
                    rbHideMiji_Click(sender, e)
                Else
                    If rbHideMisu.Checked Then
                        rbHideMisu_Click(sender, e)
                    Else
                    End If
                End If
            End If

        Else
            ' On failure, focus returns to the search box with its text selected for retyping.
            txtFindKey.Focus()
            txtFindKey.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Sums MISU and MIJI into one grand-total row below the data (level 0, groupOn -1), e.g. MISU
    ''' values 1,000 and 2,500 give 3,500. The two calls share level and grouping so both sums land
    ''' in the same row, which the code then treats as the last row.
    ''' </summary>
    Private Sub SubTotalCalc()
        fGrid.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, fGrid.Cols("MISU").Index, "소계")
        fGrid.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, -1, fGrid.Cols("MIJI").Index, "소계")
        fGrid.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.RestrictRows
        ' Under RestrictRows only rows whose AllowMerging is True can merge, so only this total
        ' row merges equal adjacent cells.
        fGrid.Rows(fGrid.Rows.Count - 1).AllowMerging = True
        Dim rng As C1.Win.C1FlexGrid.CellRange
        ' Writing the same label into columns 0 and 1 of the last row lets those two cells merge
        ' into one caption.
        rng = fGrid.GetCellRange(fGrid.Rows.Count - 1, 0, fGrid.Rows.Count - 1, 1)
        rng.Data = "소   계"
    End Sub


    ''' <summary>
    ''' Unbinds first so Clear and the row count reset act on an unbound grid; one row is left for
    ''' the header.
    ''' </summary>
    Private Sub InitClearListGrid()
        fGrid.DataSource = Nothing
        fGrid.Clear()
        fGrid.Rows.Count = 1

    End Sub


    Private Sub fmMisuMiji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid font is built from the REPORT_GRID_FONTNAME and REPORT_GRID_FONTSIZE settings
        ' read through Reg_Get_Value.
        fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), _
                                                              Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        ' Index 0 is the unfiltered condition, so a first search lists every client matching the
        ' key.
        cboFindCondition.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The LEFT JOINs keep clients that have no balance row, with MISU or MIJI then empty. Returns
    ''' True only from the Case 1 branch after tbl is filled and bound.
    ''' </summary>
    Private Function LoadDataToGrid(ByVal FindKey As String) As Boolean
        Dim Reval As Boolean = False
        Dim SQL As String = ""
        ' Doubling single quotes keeps the key inside its string literal: a'b becomes LIKE
        ' '%a''b%'.
        Dim FindKeySql As String = Replace(FindKey, "'", "''")


        SQL = SQL & "SELECT                                                   " & vbCrLf
        SQL = SQL & "     A.CLIENT_ID                                         " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_NAME_COMPANY                               " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_TEL_OFFICE                                 " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_TEL_MOBILE                                 " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_ADDR                                       " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_ADDR_DETAIL                                " & vbCrLf
        SQL = SQL & "    ,B.MIJI                                              " & vbCrLf
        SQL = SQL & "    ,C.MISU                                              " & vbCrLf
        SQL = SQL & "    ,A.CLIENT_CURRENT_STATUS                             " & vbCrLf

        SQL = SQL & "FROM                                                     " & vbCrLf

        SQL = SQL & "    TBL_CLIENT A                                         " & vbCrLf
        SQL = SQL & "    LEFT JOIN TBL_CURRENT_MIJI B                         " & vbCrLf
        SQL = SQL & "    ON A.CLIENT_ID = B.CLIENT_ID                         " & vbCrLf
        SQL = SQL & "    LEFT JOIN TBL_CURRENT_MISU C                         " & vbCrLf
        SQL = SQL & "    ON A.CLIENT_ID = C.CLIENT_ID                         " & vbCrLf
        ' Index 0 filters by key only, while 1 and 2 also require the joined amount to be nonzero.
        ' With index 1 and key ABC the clause is (A.CLIENT_ID LIKE '%ABC%' OR
        ' A.CLIENT_NAME_COMPANY LIKE '%ABC%') AND C.MISU <> 0. A client without a TBL_CURRENT_MISU
        ' row has NULL MISU, and NULL <> 0 is not true, so that client is dropped too.
        Select Case cboFindCondition.SelectedIndex
            Case 0      '전체보기
                If Not FindKey = "" Then       '검색어가 입력되었을때 where 절 추가 
                    SQL = SQL & "WHERE                                                    " & vbCrLf
                    SQL = SQL & "  ( A.CLIENT_ID LIKE '%" & FindKeySql & "%'                 " & vbCrLf
                    SQL = SQL & "    OR                                                   " & vbCrLf
                    SQL = SQL & "    A.CLIENT_NAME_COMPANY LIKE  '%" & FindKeySql & "%' )    " & vbCrLf
                End If
            Case 1      '미수금 0원 인 업체 제외
                If Not FindKey = "" Then       '검색어가 입력되었을때 where 절 추가 
                    SQL = SQL & "WHERE                                                    " & vbCrLf
                    SQL = SQL & "  ( A.CLIENT_ID LIKE '%" & FindKeySql & "%'                 " & vbCrLf
                    SQL = SQL & "    OR                                                   " & vbCrLf
                    SQL = SQL & "    A.CLIENT_NAME_COMPANY LIKE  '%" & FindKeySql & "%' )    " & vbCrLf
                    SQL = SQL & "    AND                                                  " & vbCrLf
                    SQL = SQL & "    C.MISU <> 0                                          " & vbCrLf

                Else
                    SQL = SQL & "WHERE                                                    " & vbCrLf
                    SQL = SQL & "    C.MISU <> 0                                          " & vbCrLf

                End If

            Case 2      '미지급금 0원 인 업체 제외
                If Not FindKey = "" Then       '검색어가 입력되었을때 where 절 추가  
                    SQL = SQL & "WHERE                                                    " & vbCrLf
                    SQL = SQL & "  ( A.CLIENT_ID LIKE '%" & FindKeySql & "%'                 " & vbCrLf
                    SQL = SQL & "    OR                                                   " & vbCrLf
                    SQL = SQL & "    A.CLIENT_NAME_COMPANY LIKE  '%" & FindKeySql & "%' )    " & vbCrLf
                    SQL = SQL & "    AND                                                  " & vbCrLf
                    SQL = SQL & "    B.MIJI <> 0                                          " & vbCrLf
                Else
                    SQL = SQL & "WHERE                                                    " & vbCrLf
                    SQL = SQL & "    B.MIJI <> 0                                          " & vbCrLf

                End If

        End Select
        ' Rows arrive sorted by company name until the user sorts a grid column.
        SQL = SQL & "ORDER BY                                                     " & vbCrLf
        SQL = SQL & "    A.CLIENT_NAME_COMPANY                                    " & vbCrLf

        Debug.Print(SQL)

        Try
            ' Result 0 closes the reader and returns False without a message, and results other
            ' than 0 and 1 show the failure dialog.
            Select Case RunQrySelect(SQL, OleRdr)
                Case 0
                    OleRdr.Close()
                Case 1

                    lpCnt = 0
                    Do Until OleRdr.Read = False

                        ' Values follow tbl's column order. Status code 0 yields 거래진행 and any
                        ' other code 거래중지. The address adds CLIENT_ADDR_DETAIL after one space
                        ' only when the detail is non-empty: "A St" and "2F" give "A St 2F", and
                        ' an empty detail gives "A St".
                        tbl.Rows.Add(New Object() { _
                           OleRdr("CLIENT_ID") _
                           , OleRdr("CLIENT_NAME_COMPANY") _
                           , OleRdr("MISU") _
                           , OleRdr("MIJI") _
                           , IIf(OleRdr("CLIENT_CURRENT_STATUS") = 0, "거래진행", "거래중지") _
                           , OleRdr("CLIENT_CURRENT_STATUS") _
                           , OleRdr("CLIENT_TEL_OFFICE") _
                           , OleRdr("CLIENT_TEL_MOBILE") _
                           , OleRdr("CLIENT_ADDR").ToString() + IIf(OleRdr("CLIENT_ADDR_DETAIL").ToString() = "", "", " " + OleRdr("CLIENT_ADDR_DETAIL").ToString()) _
                                        })
                        lpCnt = lpCnt + 1
                    Loop
                    OleRdr.Close()

                    ' InitGrid has to follow the binding because it addresses the newly created
                    ' grid columns by name.
                    fGrid.DataSource = tbl
                    Call InitGrid()
                    fGrid.Row = 1
                    Reval = True
                    fGrid.AutoSizeCols()

                Case -1
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            ' The generic message comes first, then the exception text, and the reader is closed
            ' only if it is still open.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
        End Try
        Return Reval
    End Function

    ''' <summary>
    ''' F3 moves focus to the search box, whose GotFocus handler selects its text.
    ''' </summary>
    Private Sub fmGdsStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                txtFindKey.Focus()

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Sorting reorders rows, so the totals and the merged label on the last row are rebuilt.
    ''' </summary>
    Private Sub fGrid_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        SubTotalCalc()
    End Sub

    ''' <summary>
    ''' For each scrollable cell in the status text column, reads the hidden numeric code from the
    ''' same row and applies the CRITICAL1 style when it is not 0. Any exception is swallowed so
    ''' painting continues with the default style.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        '거래중지 업체는 업체상태 칸을 강조 표시한다.
        If e.Row < fGrid.Rows.Fixed OrElse _
            e.Col < fGrid.Cols.Fixed Then Exit Sub

        Try
            If fGrid.Cols(e.Col).Name = "CLIENT_CURRENT_STATUS_STRING" Then
                ' Uses the same rule as LoadDataToGrid's status text, where code 0 keeps the
                ' normal style.
                If fGrid(e.Row, "CLIENT_CURRENT_STATUS") <> 0 Then
                    e.Style = fGrid.Styles("CRITICAL1")
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub fmMisuMiji_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form together with its grid and table binding.
        Me.Dispose()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form from the exit button also closes it.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each radio handler sets both amount columns explicitly, so the result does not depend on the
    ''' previous option. The Catch absorbs the case where no search has run yet and the grid has no
    ''' such columns.
    ''' </summary>
    Private Sub rbHideMisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHideMisu.Click
        Try
            fGrid.Cols("MISU").Visible = False
            fGrid.Cols("MIJI").Visible = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows MISU only; btnFind_Click also calls this after each search when this option is
    ''' checked.
    ''' </summary>
    Private Sub rbHideMiji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHideMiji.Click
        Try
            fGrid.Cols("MISU").Visible = True
            fGrid.Cols("MIJI").Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows both amount columns, matching the layout right after binding.
    ''' </summary>
    Private Sub rbHideNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHideNone.Click
        Try
            fGrid.Cols("MISU").Visible = True
            fGrid.Cols("MIJI").Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSaveXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveXls.Click
        ' Exports fGrid through SaveXls with a fixed title followed by today's date in the
        ' system's short date format.
        Call SaveXls(fGrid, "업체별 미수금-미지급금 리스트 " & Date.Today.ToShortDateString())
    End Sub

    Private Sub txtFindKey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFindKey.GotFocus
        ' Selecting all text on focus lets a new key be typed over the old one, including after F3
        ' or a failed search.
        txtFindKey.SelectAll()
    End Sub

    Private Sub btnPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintList.Click

    End Sub
End Class
