''' <summary>
''' Lets the user set opening stock quantities for items whose account is '제품' or '상품', for a chosen
''' year and month. Changing the year or month clears the grid. The load button reads every such
''' item, with its 전월수량 from TBL_GDS_마감재고 for that month, into the shared DataTable tbl, which is
''' then bound to fGrid. Only the 수정재고 column is editable: AfterEdit flags a row in CHK when it
''' differs from 현재고, and the Delete key restores the row. Saving replaces the stored row of each
''' flagged, changed item for the currently selected month, then makes the saved value that row's
''' new baseline.
''' </summary>
Public Class fmInfoBaseGdsStock

    ''' <summary>
    ''' Backing table for the grid. Its columns are added once, in Load. The later Clear calls
    ''' remove rows only, so the column layout survives each reload.
    ''' </summary>
    Dim tbl As New DataTable("tbl")

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmInfoBaseGdsStock_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub fmInfoBaseStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '그리드 초기화
        GridStyleEnable(Me.fGrid)

        ' Font name and size come from the registry and fall back to "굴림" and 9 when the values
        ' are absent.
        Me.fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        Me.udResultYear.Value = Now.Year

        Dim intCnt As Integer = 0

        For intCnt = 1 To 12
            ' Items "1월" to "12월" make SelectedIndex equal to month minus one, which GetYearMonth
            ' relies on.
            Me.cbResultMonth.Items.Add(intCnt & "월")
        Next

        ' Changing SelectedIndex from its empty state raises SelectedIndexChanged, so the grid is
        ' reset and the status label is set before the form is first shown.
        Me.cbResultMonth.SelectedIndex = Now.Month - 1

        ' Leaves only the header row and the eight columns that match tbl's layout.
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Cols.Count = 8

        tbl.Clear()

        initDataTable()
    End Sub

    ''' <summary>
    ''' The column order here must match the argument order of tbl.Rows.Add in LoadGdsBaseStockList
    ''' and the column positions named in InitGrid.
    ''' </summary>
    Private Sub initDataTable()
        tbl.Columns.Add("CHK", GetType(Boolean))
        tbl.Columns("CHK").Caption = "확인"

        tbl.Columns.Add("품목코드", GetType(Decimal))
        tbl.Columns("품목코드").Caption = "코드"

        tbl.Columns.Add("계정", GetType(String))
        tbl.Columns("계정").Caption = "계정"

        tbl.Columns.Add("그룹", GetType(String))
        tbl.Columns("그룹").Caption = "그룹"

        tbl.Columns.Add("ITEM", GetType(String))
        tbl.Columns("ITEM").Caption = "ITEM"

        tbl.Columns.Add("품명", GetType(String))
        tbl.Columns("품명").Caption = "품명"

        tbl.Columns.Add("현재고", GetType(Decimal))
        tbl.Columns("현재고").Caption = "재고수량(변경전)"

        tbl.Columns.Add("수정재고", GetType(Decimal))
        tbl.Columns("수정재고").Caption = "재고수량(변경후)"
    End Sub

    ''' <summary>
    ''' Fills tbl for one "yyyy-MM" month. Both 현재고 and 수정재고 start from the same 전월수량, or 0 when the
    ''' item has no stock row for that month, so every loaded row starts unchanged with CHK false.
    ''' </summary>
    Private Sub LoadGdsBaseStockList(ByVal 작업년월 As String)
        Dim strSQL As String = ""

        strSQL += "SELECT                                                         " & vbNewLine
        strSQL += "	  품목.품목코드             AS 품목코드                       " & vbNewLine
        strSQL += "	, 품목.계정                 AS 계정                           " & vbNewLine
        strSQL += "	, 품목.그룹                 AS 그룹                           " & vbNewLine
        strSQL += "	, 품목.품명                 AS 품명                           " & vbNewLine
        strSQL += "	, 품목.ITEM                 AS ITEM                           " & vbNewLine
        strSQL += "	, ISNULL(재고.전월수량,0)   AS 현재고                         " & vbNewLine
        strSQL += "	, ISNULL(재고.전월수량,0)   AS 수정재고                       " & vbNewLine
        strSQL += "FROM                                                           " & vbNewLine
        strSQL += "	품목코드 AS 품목                                              " & vbNewLine
        ' The LEFT JOIN keeps items that have no stock row for the month; ISNULL turns their
        ' missing quantity into 0.
        strSQL += "	LEFT JOIN                                                     " & vbNewLine
        strSQL += "	(                                                             " & vbNewLine
        strSQL += "		SELECT * FROM TBL_GDS_마감재고                            " & vbNewLine
        strSQL += "		WHERE TBL_GDS_마감재고.작업년월 = '" & 작업년월 & "'      " & vbNewLine
        strSQL += "	) AS 재고                                                     " & vbNewLine
        strSQL += "	ON                                                            " & vbNewLine
        strSQL += "	품목.품목코드 = 재고.품목코드                                 " & vbNewLine
        strSQL += "WHERE                                                          " & vbNewLine
        strSQL += "	품목.계정 = '제품' OR 품목.계정 = '상품'                      " & vbNewLine
        strSQL += "ORDER BY                                                       " & vbNewLine
        strSQL += " 품목.품명                                                     " & vbNewLine

        Debug.Print(strSQL)
        ' The grid is detached before tbl gets new rows, so it shows nothing if the read fails.
        Me.fGrid.DataSource = Nothing

        Try
            '자료 읽기
            Select Case RunQrySelect(strSQL, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("품목 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    Do While OleRdr.Read
                        ' The leading 0 fills CHK as False. The remaining values follow the column
                        ' order set in initDataTable.
                        tbl.Rows.Add(0, OleRdr("품목코드"), OleRdr("계정"), OleRdr("그룹"), OleRdr("ITEM"), OleRdr("품명"), OleRdr("현재고"), OleRdr("수정재고"))
                    Loop
                    OleRdr.Close()

                    Me.fGrid.DataSource = tbl

                    ' InitGrid runs after binding so that names, captions, formats and editing
                    ' rules apply to the columns the binding produced.
                    InitGrid()
                    Me.fGrid.AutoSizeCols()
                    Me.fGrid.Row = 1
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("품목 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("품목 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("품목 정보 검색이 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only 수정재고 is editable, so this compares the edited value with the loaded one. Example: 현재고
    ''' 10 edited to 12 sets CHK to 1; editing it back to 10 clears it to 0.
    ''' </summary>
    Private Sub fGrid_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.AfterEdit
        If (Me.fGrid.Item(e.Row, "현재고") = Me.fGrid.Item(e.Row, "수정재고")) Then
            Me.fGrid.Item(e.Row, "CHK") = 0
        Else
            Me.fGrid.Item(e.Row, "CHK") = 1
        End If
    End Sub

    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit

    End Sub

    ''' <summary>
    ''' Names the columns by position, so it assumes the grid's columns 0 to 7 appear in tbl's
    ''' order. Row 0 gets the header captions. Only 수정재고 is left editable.
    ''' </summary>
    Private Sub InitGrid()

        Me.fGrid.Cols(0).Name = "CHK"
        Me.fGrid.Cols(1).Name = "품목코드"
        Me.fGrid.Cols(2).Name = "계정"
        Me.fGrid.Cols(3).Name = "그룹"
        Me.fGrid.Cols(4).Name = "ITEM"
        Me.fGrid.Cols(5).Name = "품명"
        Me.fGrid.Cols(6).Name = "현재고"
        Me.fGrid.Cols(7).Name = "수정재고"

        fGrid(0, "CHK") = "CHK"
        fGrid(0, "품목코드") = "품목코드"
        fGrid(0, "계정") = "계정"
        fGrid(0, "그룹") = "그룹"
        fGrid(0, "ITEM") = "ITEM"
        fGrid(0, "품명") = "품명"
        fGrid(0, "현재고") = "재고수량(변경전)"
        fGrid(0, "수정재고") = "재고수량(변경후)"

        fGrid.Cols("CHK").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("품목코드").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("계정").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("그룹").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("ITEM").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("품명").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("현재고").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        fGrid.Cols("수정재고").TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

        fGrid.Cols("현재고").Format = "N0"
        fGrid.Cols("수정재고").Format = "N0"

        fGrid.Cols("CHK").AllowEditing = False
        fGrid.Cols("품목코드").AllowEditing = False
        fGrid.Cols("계정").AllowEditing = False
        fGrid.Cols("그룹").AllowEditing = False
        fGrid.Cols("ITEM").AllowEditing = False
        fGrid.Cols("품명").AllowEditing = False
        fGrid.Cols("현재고").AllowEditing = False
        fGrid.Cols("수정재고").AllowEditing = True

        ' The read-only prior quantity is shaded to set it apart from the editable column.
        fGrid.Cols("현재고").Style.BackColor = Color.LightGray

        '선택 모드
        fGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row

    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim strMSG As String = "기초 재고를 변경하면 거래 품목들의 현재 재고수량이 변경됩니다." & vbNewLine & vbNewLine

        strMSG += "가능하면 프로그램 설치 후 최초에 한번만 입력하기를 권장합니다." & vbNewLine & vbNewLine


        strMSG += "변경한 재고수량을 저장하시겠습니까?"
        ' Button2 (Cancel) is the default, so pressing Enter does not save.
        If MessageBox.Show(strMSG, "저장 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then Exit Sub

        '저장 모듈 처리
        SaveBaseStock()

        Me.fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Writes each data row with CHK set and 수정재고 different from 현재고. A row's write stops the loop
    ''' on the first failure. Rows saved before the failure stay saved and already show CHK 0, while
    ''' later rows keep their flag for another attempt.
    ''' </summary>
    Private Sub SaveBaseStock()
        Dim blnSucess As Boolean = True
        Dim intRowCnt As Integer

        Dim strSQL As String

        Dim strModLog As String

        With Me.fGrid

            For intRowCnt = 1 To .Rows.Count - 1
                ' Column 0 is CHK, so this skips rows the user has not changed since the last
                ' load, restore or save.
                If Me.fGrid(intRowCnt, 0) = 0 Then
                    Continue For
                End If

                If Me.fGrid(intRowCnt, "현재고") = Me.fGrid(intRowCnt, "수정재고") Then
                    Continue For
                End If

                '변경 로직
                strSQL = ""

                '전월재고 수정쿼리
                strSQL += "DECLARE @품목코드                 NVARCHAR(50);                                 " & vbNewLine
                strSQL += "DECLARE @수정재고                 DECIMAL(18,0);                                 " & vbNewLine
                strSQL += "DECLARE @현재고                   DECIMAL(18,0);                                 " & vbNewLine
                ' The item code is written into the batch as a bare numeric literal taken from the
                ' grid.
                strSQL += "SET  @품목코드       =  " & Me.fGrid(intRowCnt, "품목코드") & ";         --품목코드 변수" & vbNewLine

                strSQL += "SET  @수정재고       =  " & Me.fGrid(intRowCnt, "수정재고") & ";                        " & vbNewLine
                strSQL += "SET  @현재고         =  " & Me.fGrid(intRowCnt, "현재고") & ";                          " & vbNewLine

                strSQL += "/* 해당 품목 삭제 시작   */                                                                " & vbNewLine

                ' Deleting and then inserting for the same month and item leaves exactly one stock
                ' row for that pair, whether or not one existed before.
                strSQL += "DELETE                                                                                     " & vbNewLine
                strSQL += "    FROM  [dbo].[TBL_GDS_마감재고]                                                         " & vbNewLine
                strSQL += "    WHERE                                                                                  " & vbNewLine
                ' The month comes from the selectors at save time, not from the load. Clearing the
                ' grid whenever the selectors change keeps these two in step.
                strSQL += "            [dbo].[TBL_GDS_마감재고].작업년월 = '" & GetYearMonth() & "'                   " & vbNewLine
                strSQL += "        AND [dbo].[TBL_GDS_마감재고].품목코드 = @품목코드                                  " & vbNewLine
                strSQL += "/* 해당 품목 삭제끝   */                                                                   " & vbNewLine

                strSQL += "/* 해당 품목 추가 시작  */                     " & vbNewLine

                strSQL += "INSERT INTO [dbo].[TBL_GDS_마감재고]           " & vbNewLine
                strSQL += "           ([작업년월]                         " & vbNewLine
                strSQL += "           ,[품목코드]                         " & vbNewLine
                strSQL += "           ,[전월수량])                        " & vbNewLine
                strSQL += "     VALUES                                    " & vbNewLine
                strSQL += "           ( '" & GetYearMonth() & "'          " & vbNewLine
                strSQL += "           , @품목코드                         " & vbNewLine
                strSQL += "           , @수정재고 )                       " & vbNewLine

                strSQL += "/* 해당 품목 추가 끝  */                       " & vbNewLine

                Debug.Print(strSQL)

                Try
                    ' Code 0 means success and makes the saved value the row's new baseline; 3 is
                    ' reported as a length overflow; any other code or an exception stops the
                    ' loop.
                    Select Case RunQryUpdate(strSQL)
                        Case -1
                            blnSucess = False
                            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                            Exit For
                        Case 0
                            ApplyRow(intRowCnt)
                        Case 3
                            blnSucess = False
                            MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다." & vbNewLine & "오류에 의해 처리가 중지되었습니다.")
                            Exit For
                        Case Else
                            blnSucess = False
                            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                            Exit For
                    End Select
                Catch ex As Exception
                    blnSucess = False
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    Exit For
                End Try
            Next
        End With

        ' The history entry and the success message appear only when no row failed. A failure
        ' while logging is ignored, so it cannot undo or hide the save.
        If blnSucess = True Then
            '작업 이력 저장: 사번, 설명, 테이블, 변경일자 외
            Try
                strModLog = "수정 성공"
                Add_Emp_His(Uid, "기초품목재고_수정", "TBL_GDS_마감재고", strModLog)
            Catch ex As Exception
            End Try
            MessageBox.Show("기초 품목 재고의 저장 성공하였습니다.", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' Ignores Delete while the cursor is on the header row.
                If Me.fGrid.Row < Me.fGrid.Rows.Fixed Then Exit Sub
                If Not MessageBox.Show("현재 줄을 변경전 값으로 초기하 하시겠습니까?", "현재줄 초기화", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then Exit Sub
                RestoreRow(Me.fGrid.Row)
        End Select
    End Sub

    ''' <summary>
    ''' Undoes an unsaved edit by copying the loaded value back and clearing the flag.
    ''' </summary>
    Private Sub RestoreRow(ByVal v As Integer)
        Me.fGrid(v, "수정재고") = Me.fGrid(v, "현재고")
        Me.fGrid(v, "CHK") = 0
    End Sub
    ''' <summary>
    ''' After a successful write, the saved quantity becomes the baseline, so later comparisons in
    ''' AfterEdit and SaveBaseStock treat the row as unchanged.
    ''' </summary>
    Private Sub ApplyRow(ByVal v As Integer)
        Me.fGrid(v, "현재고") = Me.fGrid(v, "수정재고")
        Me.fGrid(v, "CHK") = 0
    End Sub

    ''' <summary>
    ''' Draws negative values in 현재고 or 수정재고 with the grid's "CRITICAL" style. If that style cannot
    ''' be fetched, the exception is swallowed and the cell draws normally.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell

        ' Header rows and fixed columns keep their default drawing.
        If e.Row < Me.fGrid.Rows.Fixed OrElse e.Col < Me.fGrid.Cols.Fixed Then
            Exit Sub
        End If

        Try
            If Me.fGrid.Cols(e.Col).Name = "현재고" Then
                If Me.fGrid.Item(e.Row, "현재고") < 0 Then
                    Try
                        e.Style = Me.fGrid.Styles("CRITICAL")
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
            End If

            If Me.fGrid.Cols(e.Col).Name = "수정재고" Then
                If Me.fGrid.Item(e.Row, "수정재고") < 0 Then
                    Try
                        e.Style = Me.fGrid.Styles("CRITICAL")
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets the grid and tbl before loading the month currently chosen in the selectors.
    ''' </summary>
    Private Sub btn불러오기_Click(sender As System.Object, e As System.EventArgs) Handles btn불러오기.Click

        Me.fGrid.DataSource = Nothing
        Me.fGrid.Rows.Count = 1
        Me.fGrid.Cols.Count = 8

        tbl.Clear()
        InitGrid()

        LoadGdsBaseStockList(GetYearMonth())
    End Sub

    ''' <summary>
    ''' Joins the year and a zero-padded month: SelectedIndex 0 gives "01" and 11 gives "12",
    ''' producing "yyyy-MM" strings that match 작업년월.
    ''' </summary>
    Public Function GetYearMonth() As String
        Return Me.udResultYear.Value.ToString & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#")
    End Function

    ''' <summary>
    ''' Handles both the month combo and the year box. Clearing here means rows loaded for one month
    ''' are never left on screen while the selectors name another; otherwise SaveBaseStock would
    ''' write them under the new month.
    ''' </summary>
    Private Sub cbResultMonth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbResultMonth.SelectedIndexChanged, udResultYear.ValueChanged

        Me.fGrid.DataSource = Nothing

        Me.fGrid.Rows.Count = 1
        Me.fGrid.Cols.Count = 8

        tbl.Clear()
        InitGrid()

        ' Tells the user which month is being adjusted, for example "…-03월달 >> 품목 << 재고 조정 중입니다.".
        Me.lblMessage.Text = GetYearMonth() & "월달 >> 품목 << 재고 조정 중입니다."

    End Sub

End Class
